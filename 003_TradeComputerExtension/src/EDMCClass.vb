''' <summary>
''' Mutable state bag with no logic: install and service settings, version and update flags, and six
''' data categories (player, ship info, hangar, market commodities, outfitting, shipyard). Each
''' category appears in three parallel groups: an enabled flag, a Short error code and a file-found
''' flag, with one extra summary error code. It also carries the player name, processing and
''' checking busy flags, and a market name with a Long ID. Nothing keeps the groups in step, and
''' unset Booleans read False, numbers 0 and strings Nothing.
''' </summary>
Public Class EDMCClass

    Public Property ServiceActivated As Boolean

    Public Property RunInBackground As Boolean

    Public Property InstallPath As String

    Public Property InstallPathfound As Boolean

    Public Property SendDataToEDDN As Boolean

    Public Property VersionID As String

    Public Property UpdateAvailable As Boolean

    Public Property APICheck As Boolean


    Public Property Data_PlayerEnabled As Boolean

    Public Property Data_ShipInfoEnabled As Boolean

    Public Property Data_HangarEnabled As Boolean

    Public Property Data_MarketCommoditiesEnabled As Boolean

    Public Property Data_MarketOutfittingEnabled As Boolean

    Public Property Data_MarketShipyardEnabled As Boolean


    Public Property ErrorCode_Player As Short

    Public Property ErrorCode_ShipInfo As Short

    Public Property ErrorCode_Hangar As Short

    Public Property ErrorCode_MarketCommodities As Short

    Public Property ErrorCode_MarketOutfitting As Short

    Public Property ErrorCode_MarketShipyard As Short

    Public Property ErrorCode_Summary As Short


    Public Property PlayerName As String

    Public Property IsProcessing As Boolean

    Public Property IsChecking As Boolean

    Public Property File_PlayerFound As Boolean

    Public Property File_ShipInfoFound As Boolean

    Public Property File_HangarFound As Boolean

    Public Property File_MarketCommoditiesFound As Boolean

    Public Property File_MarketOutfittingFound As Boolean

    Public Property File_MarketShipyardFound As Boolean

    Public Property MarketName As String

    Public Property MarketID As Long


    Public Property AutoConnect As Boolean

End Class
