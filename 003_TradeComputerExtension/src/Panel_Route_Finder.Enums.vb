Partial Public Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column indexes of Ar_DBRegMarkets, in the order the market rows are filled (MarketData 1 to
    ''' 40): 4 the star system name, 9 the distance from the star in ls, 10 the day of the last
    ''' update and 12 the market type ID into Ar_DBType.
    ''' </summary>
    Private Enum DBReg
        StarSystem = 4
        StarDistance = 9
        LastUpdate = 10
        MarketType = 12
    End Enum

    ''' <summary>
    ''' Column indexes of Ar_DBType, as the MarketTypes table fills it: 1 the ID, 2 the name, 3 the
    ''' landing pad size and 4 the category ("PLANETARY", ...).
    ''' </summary>
    Private Enum DBType
        Category = 4
    End Enum

End Class
