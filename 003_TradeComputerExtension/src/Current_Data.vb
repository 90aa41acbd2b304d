''' <summary>
''' Groups many read-write auto-properties about position, body, star, station services, market and
''' star system, with no methods, validation or change notification of its own. Every value starts
''' at its type's default (0, False or Nothing) until a caller assigns it, so a reader cannot tell
''' an unset number or flag from a real zero or False. The class enforces no order of assignment and
''' no consistency between related values, such as Hot and VeryHot, or the SRV start and last
''' coordinates; callers must keep these in step themselves.
''' </summary>
Public Class Current_Data
#Region "Delcarations"
    Public Property AimDownSight As Boolean
    Public Property Altitude As Double
    Public Property AutoScan As Boolean
    Public Property Bearing As Double
    Public Property BodyID As Integer
    ''' <summary>
    ''' String properties start as Nothing rather than an empty string, so checks should use
    ''' String.IsNullOrEmpty rather than comparing with "".
    ''' </summary>
    Public Property BodyName As String
    Public Property BodyType As String
    Public Property Cold As Boolean
    Public Property DistanceLS As Double
    ''' <summary>
    ''' Held as Long while MarketID is Integer, so copying this value into MarketID is a narrowing
    ''' conversion that fails for values above Integer.MaxValue.
    ''' </summary>
    Public Property EDMarketID As Long
    Public Property EconomyAID As Integer
    Public Property EconomyBID As Integer
    Public Property GForce As Double
    Public Property Heading As Double
    Public Property Hot As Boolean
    Public Property IsCarrier As Boolean
    Public Property InTaxi As Boolean
    Public Property InStation As Boolean
    Public Property InMultiCrew As Boolean
    Public Property LastBodyID As Integer
    Public Property LastStarID As Integer
    Public Property Latitude As Double
    Public Property Locationname As String
    Public Property Longitude As Double
    Public Property LowOxygen As Boolean
    Public Property LowHealth As Boolean
    Public Property MarketID As Integer
    Public Property MarketName As String
    Public Property MarketPresent As Boolean
    Public Property MarketTypeID As Integer
    Public Property NavScan As Boolean
    Public Property NavScanCount As Integer
    Public Property OnFoot As Boolean
    Public Property OnPlanet As Boolean
    Public Property Planetary As Boolean
    Public Property PlanetClass As String
    Public Property PlanetLocations As Integer
    Public Property PlanetMarkets As Integer
    Public Property PlanetNavigation As Boolean
    Public Property PlanetRadius As Double
    Public Property PlanetTemp As Double
    Public Property Power As String
    Public Property PowerID As Integer
    Public Property RedeemFaction As String
    Public Property RelPosX As Double
    Public Property RelPosY As Double
    Public Property RelPosZ As Double
    Public Property Registered As Boolean
    Public Property ServiceBlackmarket As Boolean
    Public Property ServiceBroker As Boolean
    Public Property ServiceMatBroker As Boolean
    Public Property ServiceOutfitting As Boolean
    Public Property ServiceRefuel As Boolean
    Public Property ServiceRearm As Boolean
    Public Property ServiceRepair As Boolean
    Public Property ServiceShipyard As Boolean
    Public Property Services As Boolean
    Public Property ServiceTechBroker As Boolean
    Public Property ShipState As String
    Public Property ShipyardValue As Decimal
    ''' <summary>
    ''' Decimal while the SRV latitude and longitude values are Double, so a distance worked out
    ''' from them must be converted to Decimal before it is stored here.
    ''' </summary>
    Public Property SRV_Distance As Decimal
    Public Property SRV_Time As Integer
    Public Property SRV_StartLat As Double
    Public Property SRV_StartLong As Double
    Public Property SRV_LastLat As Double
    Public Property SRV_LastLong As Double
    Public Property StarID As Integer
    Public Property StarIsScoopable As Boolean
    Public Property StarName As String
    Public Property StarPosX As Double
    Public Property StarPosY As Double
    Public Property StarPosZ As Double
    Public Property StationAllegiance As String
    Public Property StationFaction As String
    Public Property StationFactionState As String
    Public Property StationGovernment As String
    Public Property Storedname As String
    Public Property StoredID As Integer
    Public Property SystemAllegiance As String
    Public Property SystemEconomy As String
    Public Property SystemFaction As String
    Public Property SystemFactionState As String
    Public Property SystemGovernment As String
    Public Property SystemLocation As Integer
    ''' <summary>
    ''' Decimal rather than Integer, so populations above Integer.MaxValue (about 2.1 billion) fit
    ''' without overflow.
    ''' </summary>
    Public Property SystemPopulation As Decimal
    Public Property SystemSecurity As String
    Public Property SystemAddress As Long
    Public Property UnregisteredID As Integer
    Public Property Visits As Integer
    Public Property VeryCold As Boolean
    Public Property VeryHot As Boolean
#End Region

End Class
