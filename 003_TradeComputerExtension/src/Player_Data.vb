''' <summary>
''' Holds one player's profile, ranks, reputations, balances, session counters and relay settings as
''' public read-write auto-properties with no logic or validation, so any code holding an instance
''' can read or change any field at any time.
''' </summary>
Public Class Player_Data
    ''' <summary>
    ''' A new instance has every String property here set to Nothing, not an empty string, until
    ''' code assigns one.
    ''' </summary>
    Public Property Name As String
    ''' <summary>
    ''' Pic and PicPath are set separately, and nothing here requires PicPath to hold a value when
    ''' Pic is True.
    ''' </summary>
    Public Property Pic As Boolean
    Public Property PicPath As String
    ''' <summary>
    ''' Each rank is stored three ways (a Level, a rank String and a Value), and setting one never
    ''' updates the others.
    ''' </summary>
    Public Property CombatRankLevel As Integer
    Public Property TradeRankLevel As Integer
    Public Property ExploreRankLevel As Integer
    Public Property CombatRank As String
    Public Property TradeRank As String
    Public Property ExploreRank As String
    ''' <summary>
    ''' Each NoteN pairs with NoteNName by its number only; the class does not link them.
    ''' </summary>
    Public Property Note1 As String
    Public Property Note2 As String
    Public Property Note3 As String
    Public Property Note4 As String
    Public Property Note5 As String
    Public Property Note1Name As String
    Public Property Note2Name As String
    Public Property Note3Name As String
    Public Property Note4Name As String
    Public Property Note5Name As String
    Public Property VELRELINTime As Double
    Public Property Donated As Boolean
    ''' <summary>
    ''' BalanceTotal is stored, not computed, so it changes only when assigned and is not derived
    ''' from the category balances below; Decimal keeps currency sums free of binary rounding.
    ''' </summary>
    Public Property BalanceTotal As Decimal
    Public Property BalanceBounty As Decimal
    Public Property BalanceMission As Decimal
    Public Property BalanceExplore As Decimal
    Public Property BalanceTrade As Decimal
    Public Property BalanceCombat As Decimal
    Public Property BalanceSmuggling As Decimal
    Public Property BalanceTravel As Decimal
    Public Property BalanceGear As Decimal
    Public Property BalancePowerplay As Decimal
    Public Property BalanceShipyard As Decimal
    Public Property BalanceModule As Decimal
    Public Property BalanceRestock As Decimal
    Public Property BalanceRefuel As Decimal
    Public Property BalanceRepair As Decimal
    Public Property BalanceFine As Decimal
    Public Property BalanceLoan As Decimal
    Public Property Group As String
    Public Property PHour As Decimal
    ''' <summary>
    ''' The Empire and Federation ranks follow the same separate Level, rank String and Value
    ''' pattern as the ranks above.
    ''' </summary>
    Public Property EmpireRankLevel As Integer
    Public Property FederationRankLevel As Integer
    Public Property EmpireRank As String
    Public Property FederationRank As String
    Public Property ID As Integer
    Public Property CombatRankValue As Integer
    Public Property TradeRankValue As Integer
    Public Property ExploreRankValue As Integer
    Public Property EmpireRankValue As Integer
    Public Property FederationRankValue As Integer
    Public Property CrewCommission As Integer
    ''' <summary>
    ''' Each reputation has a numeric Value and a separate String, and they are kept in step only by
    ''' whatever code sets them.
    ''' </summary>
    Public Property EmpireRepValue As Integer
    Public Property FederationRepValue As Integer
    Public Property AllianceRepValue As Integer
    Public Property EmpireReputation As String
    Public Property FederationReputation As String
    Public Property AllianceReputation As String
    Public Property CrewPayment As Decimal
    Public Property LoginName As String
    Public Property Folder As String
    Public Property BalanceDonation As Decimal
    Public Property ShipTime As Integer
    Public Property ScanValue As Decimal
    Public Property SessionCompleted As Integer
    Public Property SessionFailed As Integer
    Public Property SessionSalery As Decimal
    Public Property SessionCargo As Integer
    Public Property SessionPassengers As Integer
    Public Property SessionWanted As Integer
    ''' <summary>
    ''' LastSessionPlayed holds Date.MinValue until assigned, so reading code should not treat that
    ''' as a real session.
    ''' </summary>
    Public Property LastSessionPlayed As Date
    Public Property LastEDDBUpdate As Decimal
    Public Property Region_StarID As Integer
    Public Property Region_Range As Integer
    Public Property Trade_Range As Integer
    Public Property ExplorationData As Decimal
    Public Property InsuranceCount As Decimal
    Public Property InsuranceSpend As Decimal
    Public Property ExplorationActive As Boolean
    Public Property ExplorationName As String
    Public Property InformationSphere_Radius As Integer
    Public Property Relay_Update_Sphere As Boolean
    Public Property Relay_UpdateManagement As Boolean
    ''' <summary>
    ''' Every Relay Boolean starts as False and every Relay Integer starts as 0 on a new instance,
    ''' so all relay options begin switched off.
    ''' </summary>
    Public Property Relay_SSCenterID As Integer
    Public Property Relay_Service As Boolean
    Public Property Relay_Activated As Boolean
    Public Property Relay_ManualRadius As Boolean
    Public Property Relay_UnknownStations As Boolean
    Public Property Relay_MiningSites As Boolean
    Public Property Relay_AddAttractions As Integer
    Public Property Offline As Boolean
    Public Property Relay_TradeEfficiencyThreshold As Integer
    Public Property DestinationToFile As Boolean


End Class
