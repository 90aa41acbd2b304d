''' <summary>
''' Two switches plus start and end station records, created with the instance so they are not
''' Nothing at first; each record holds system and station IDs and one trade good's name, ID and
''' prices.
''' </summary>
Public Class RouteFinderManagerClass

    Public Property Enabled As Boolean

    Public Property Guidance As Boolean

    Public StationStart As New StationDataClass
    Public StationEnd As New StationDataClass
    Public Class StationDataClass
        Public Property StarSystemID As Integer

        Public Property StationID As Integer

        Public Property TradeGood As String

        Public Property TradeGoodID As Integer

        Public Property TradeGoodBuyPrice As Integer

        Public Property TradeGoodSellPrice As Integer
    End Class

End Class
