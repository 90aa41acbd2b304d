''' <summary>
''' Holds a flat set of auto-implemented statistic properties with no methods, constructor or logic
''' of its own, so every value is whatever a caller last assigned. Members that are never set keep
''' their type defaults: zero for the numeric ones, False for the Boolean ones and Nothing for the
''' String ones. Most counters and credit totals are Decimal, many carrier tallies are Integer and
''' the two jump ranges are Double, and that type decides the range and exactness each member keeps.
''' </summary>
Public Class Statistics
    '<:- Statistics File Data -:>
    '<:- System Data -:>
    Public Property BountiesClaimed As Decimal
    ''' <summary>
    ''' Profit totals like this are Decimal, so sums of fractional amounts stay exact in base ten:
    ''' adding 0.1 and 0.2 stores exactly 0.3.
    ''' </summary>
    Public Property BountiesProfit As Decimal
    Public Property BondsClaimed As Decimal
    Public Property BondsProfit As Decimal
    Public Property Assassinations As Decimal
    Public Property AssassinProfit As Decimal
    Public Property SkimmerKilled As Decimal
    ''' <summary>
    ''' The Highest properties are plain setters, and nothing here compares a new value with the
    ''' stored one, so keeping a maximum is up to the code that assigns it.
    ''' </summary>
    Public Property HighestReward As Decimal
    Public Property Notoriety As Decimal

    Public Property FinesCount As Decimal
    Public Property FinesTotal As Decimal


    '<:- Combat -:>
    Public Property Bounties As Decimal
    Public Property BountiesTotal As Decimal
    Public Property HighestBounty As Decimal


    Public Property BMTrades As Decimal
    Public Property BMProfit As Decimal
    Public Property ResourcesSmuggled As Decimal
    ''' <summary>
    ''' The averages are stored, not computed from the matching trade count and profit, so they
    ''' agree with those totals only when the writer updates all of them together.
    ''' </summary>
    Public Property BMAverage As Decimal
    Public Property BMHighest As Decimal


    '<:- Trade -:>
    Public Property MTrades As Decimal
    Public Property MProfit As Decimal
    Public Property ResourcesTraded As Decimal
    Public Property MAverage As Decimal
    Public Property MHighest As Decimal

    Public Property MinedUnits As Decimal
    Public Property MatsCollected As Decimal
    Public Property MineProfit As Decimal
    Public Property SystemsVisited As Decimal
    Public Property ExploreProfit As Decimal
    Public Property PlanetScanLvl2 As Decimal
    Public Property PlanetScanLvl3 As Decimal

    Public Property HighestPayout As Decimal
    '<:- Travel -:>
    Public Property TravelDistance As Decimal
    Public Property HighestDistance As Decimal
    ''' <summary>
    ''' TimePlayed is a bare Decimal with no unit attached, so the writer and every reader must
    ''' agree on one.
    ''' </summary>
    Public Property TimePlayed As Decimal

    '<:- Passengers -:>
    Public Property PassengerBulk As Decimal
    Public Property PassengerVIP As Decimal
    Public Property PassengerCompleted As Decimal
    Public Property PassengerEjected As Decimal
    Public Property SARTraded As Decimal
    Public Property SARCount As Decimal
    Public Property SARProfits As Decimal

    '<:- Engineers -:>
    Public Property Engineers As Decimal
    Public Property RecipesCrafted As Decimal
    Public Property RecipesRank1 As Decimal
    Public Property RecipesRank2 As Decimal
    Public Property RecipesRank3 As Decimal
    Public Property RecipesRank4 As Decimal
    Public Property RecipesRank5 As Decimal


    '<:- Multi Crew -:>
    Public Property CrewFired As Decimal
    Public Property CrewHired As Decimal
    Public Property MultiCrewTotal As Decimal
    Public Property MultiCrewGunner As Decimal
    Public Property MultiCrewFighter As Decimal
    Public Property MultiCrewProfits As Decimal
    Public Property MultiCrewFines As Decimal

    Public Property MaterialTrades As Decimal
    Public Property MaterialTraded As Decimal
    Public Property TotalJumps As Decimal


    ''' <summary>
    ''' CarrierID is Decimal rather than Integer, so whole-number identifiers far beyond the Integer
    ''' limit of 2,147,483,647 still fit exactly.
    ''' </summary>
    Public Property CarrierID As Decimal
    ''' <summary>
    ''' The Integer carrier tallies top out at 2,147,483,647, and converting a larger value with
    ''' CInt, for example from a Decimal, throws an OverflowException.
    ''' </summary>
    Public Property CarrierExportTotal As Integer
    Public Property CarrierImportTotal As Integer
    Public Property CarrierTradeProfitTotal As Decimal
    Public Property CarrierTradeSpendTotal As Decimal
    Public Property CarrierStolenProfitTotal As Decimal
    Public Property CarrierStolenSpendTotal As Decimal
    Public Property CarrierDistanceTraveled As Integer
    Public Property CarrierTotalJumps As Integer

    Public Property CarrierShipyardSold As Integer
    Public Property CarrierShipyardProfit As Decimal
    Public Property CarrierOutfittingSold As Integer
    Public Property CarrierOutfittingProfit As Decimal
    Public Property CarrierRearmTotal As Integer
    Public Property CarrierRefuelTotal As Integer
    Public Property CarrierRefuelProfit As Decimal
    Public Property CarrierRepairsTotal As Integer
    Public Property CarrierVouchersRedeemed As Integer
    Public Property CarrierVouchersProfit As Decimal

    Public Property Thargoid_Wakes As Integer
    Public Property Thargoid_Imprint As Integer
    Public Property Thargoid_Total As Integer
    ''' <summary>
    ''' The last-encounter details are free text: no format is parsed or checked, and they stay
    ''' Nothing until assigned.
    ''' </summary>
    Public Property Thargoid_LastSystem As String
    Public Property Thargoid_LastTime As String
    Public Property Thargoid_LastShip As String
    Public Property Thargoid_Scouts As Integer

    Public Property CarrierCallsign As String
    Public Property CarrierName As String
    Public Property CarrierDocking As String
    Public Property CarrierNotorious As Boolean
    Public Property CarrierFuelLevel As Integer
    ''' <summary>
    ''' Both jump ranges are Double, so fractional values are approximate: adding 0.1 and 0.2 gives
    ''' 0.30000000000000004, and exact equality tests between ranges can fail.
    ''' </summary>
    Public Property CarrierJumpRangeActual As Double
    Public Property CarrierJumpRangeMax As Double

    Public Property CarrierDecommission As Boolean
    Public Property CarrierStorageSpace As Integer

    ''' <summary>
    ''' CarrierBalance stays zero until assigned, so a zero balance can't be told apart from one
    ''' that was never set.
    ''' </summary>
    Public Property CarrierBalance As Decimal

    '<:- Fleet Carrier Crew -:>
    Public Property CarrierBM_CrewName As String
    ''' <summary>
    ''' Each of the eleven crew groups repeats the same name, Enabled and Activated trio, and the
    ''' three are independent, so setting Activated doesn't change Enabled or the name.
    ''' </summary>
    Public Property CarrierBM_Enabled As Boolean
    Public Property CarrierBM_Activated As Boolean

    Public Property CarrierCP_CrewName As String
    Public Property CarrierCP_Enabled As Boolean
    Public Property CarrierCP_Activated As Boolean

    Public Property CarrierRF_CrewName As String
    Public Property CarrierRF_Enabled As Boolean
    Public Property CarrierRF_Activated As Boolean

    Public Property CarrierRA_CrewName As String
    Public Property CarrierRA_Enabled As Boolean
    Public Property CarrierRA_Activated As Boolean

    Public Property CarrierRP_CrewName As String
    Public Property CarrierRP_Enabled As Boolean
    Public Property CarrierRP_Activated As Boolean

    Public Property CarrierCM_CrewName As String
    Public Property CarrierCM_Enabled As Boolean
    Public Property CarrierCM_Activated As Boolean

    Public Property CarrierEx_CrewName As String
    Public Property CarrierEx_Enabled As Boolean
    Public Property CarrierEx_Activated As Boolean

    Public Property CarrierVo_CrewName As String
    Public Property CarrierVo_Enabled As Boolean
    Public Property CarrierVo_Activated As Boolean

    Public Property CarrierSY_CrewName As String
    Public Property CarrierSY_Enabled As Boolean
    Public Property CarrierSY_Activated As Boolean

    Public Property CarrierOF_CrewName As String
    Public Property CarrierOF_Enabled As Boolean
    Public Property CarrierOF_Activated As Boolean

    Public Property CarrierCF_CrewName As String
    Public Property CarrierCF_Enabled As Boolean
    Public Property CarrierCF_Activated As Boolean

End Class
