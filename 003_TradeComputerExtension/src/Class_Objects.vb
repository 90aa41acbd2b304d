' Plain data holders: each class here only stores values through auto-implemented properties, with
' no methods, validation or links between the classes, so all reading and writing happens in the
' code that uses them.
Option Strict On
Option Explicit On

''' <summary>
''' Apart from LegalState, every member is a Boolean flag; a fresh instance has LegalState set to
''' Nothing and every flag False until a caller assigns them.
''' </summary>
Public Class ShipState_Data
    Public Property LegalState As String
    Public Property Docked As Boolean
    Public Property Landed As Boolean
    Public Property LandingGear As Boolean
    Public Property Shields As Boolean
    Public Property SuperCruise As Boolean
    Public Property NoFlightAssistant As Boolean
    Public Property HardpointDeployed As Boolean
    Public Property PlayerInWing As Boolean
    Public Property Lights As Boolean
    Public Property CargoScoop As Boolean
    Public Property SilentRunning As Boolean
    Public Property FuelScoop As Boolean
    Public Property SRV_Handbrake As Boolean
    Public Property SRV_UnderShip As Boolean
    Public Property SRV_DriveAssist As Boolean
    Public Property SRV_InTurret As Boolean
    Public Property SRV_Lights As Boolean
    Public Property FSD_MassLock As Boolean
    Public Property FSD_Charging As Boolean
    Public Property FSD_Hyperspace As Boolean
    Public Property FSD_CoolDown As Boolean
    Public Property LowFuel As Boolean
    Public Property OverHeat As Boolean
    Public Property PlayerInSRV As Boolean
    Public Property PlanetNear As Boolean
    Public Property PlayerInFighter As Boolean
    Public Property PlayerInShip As Boolean
    Public Property Interdicted As Boolean
    Public Property PlayerInDanger As Boolean
    Public Property HUDAnalyseMode As Boolean
    Public Property NightVision As Boolean
    Public Property AltFromRadius As Boolean
    Public Property FSD_Jump As Boolean

End Class

''' <summary>
''' Each property is an independent Boolean that defaults to False, so a new instance has every
''' member switched off until set one by one.
''' </summary>
Public Class EventReports
    Public Property OnError As Boolean
    Public Property BountyEarned As Boolean
    Public Property RestockItems As Boolean
    Public Property BuyItems As Boolean
    Public Property SellItems As Boolean
    Public Property RewardsPaid As Boolean
    Public Property Cargo As Boolean
    Public Property Crew As Boolean
    Public Property Died As Boolean
    Public Property Warning As Boolean
    Public Property Flight As Boolean
    Public Property Damage As Boolean
    Public Property Missions As Boolean
    Public Property Progress As Boolean
    Public Property Scan As Boolean
    Public Property ShoppingAlert As Boolean
End Class

''' <summary>
''' Strings default to Nothing and numbers to zero; nothing here keeps CargoUsed within CargoSize or
''' CurrentFuelCapacity within MaxFuelCapacity, so callers must enforce such ranges.
''' </summary>
Public Class CurrentShipData
    Public Property ShipName As String
    Public Property ShipID As Long
    Public Property ShipType As String
    Public Property ShipTypeID As Integer
    ''' <summary>
    ''' Rebuy and the two value properties use Decimal, so sums of them are exact decimal arithmetic
    ''' rather than Double rounding.
    ''' </summary>
    Public Property ShipRebuy As Decimal
    Public Property ShipHullValue As Decimal
    Public Property ShipModulesValue As Decimal
    ''' <summary>
    ''' Typed as Object, so under Option Strict On any use of this value or ShipJsonData needs an
    ''' explicit cast before its members can be accessed.
    ''' </summary>
    Public Property ShipModules As Object
    Public Property ShipJsonData As Object
    Public Property MinPad As String
    Public Property ShipSize As Double
    Public Property JumpRange As Double
    Public Property JumpMinRange As Double
    Public Property JumpMaxRange As Double
    Public Property MaxFuelCapacity As Double
    Public Property CurrentFuelCapacity As Double
    Public Property CargoSize As Integer
    Public Property CargoUsed As Integer
    Public Property ShipIdent As String
End Class

''' <summary>
''' The only class with initializers, so a new instance starts with an empty Content string, white
''' FontColor and FontSize 11.0 instead of Nothing or zero.
''' </summary>
Public Class ElementState
    Public Property Content As String = ""
    Public Property FontColor As Color = Color.White
    Public Property FontSize As Single = 11.0F
End Class

''' <summary>
''' Every property is a Boolean defaulting to False; nothing in the class sets them, so a new
''' instance reports all members False until code assigns them.
''' </summary>
Public Class IsOpen_Database
    Public Property Stars As Boolean
    Public Property Languages As Boolean
    Public Property History As Boolean
    Public Property Logbook As Boolean
    Public Property Missions As Boolean
    Public Property Panels As Boolean
    Public Property Resources As Boolean
    Public Property Bookmarks As Boolean
    Public Property Cartography As Boolean
    Public Property Factions As Boolean
    Public Property Locations As Boolean
    Public Property Outfitting As Boolean
    Public Property Personal As Boolean
    Public Property Prices As Boolean
    Public Property RMarkets As Boolean
    Public Property UMarkets As Boolean
    Public Property Routes As Boolean
    Public Property Explorations As Boolean
End Class
