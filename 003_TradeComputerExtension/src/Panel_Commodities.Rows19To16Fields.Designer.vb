Partial Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    Friend WithEvents Sell_Ind19 As Label
    Friend WithEvents Buy_Ind19 As Label
    Friend WithEvents Stock_Ind19 As Label
    Friend WithEvents Stock19 As Label
    Friend WithEvents Average19 As Label
    Friend WithEvents Buy19 As Label
    Friend WithEvents Sell19 As Label
    Friend WithEvents Name19 As Label
    Friend WithEvents Sell_Ind18 As Label
    Friend WithEvents Buy_Ind18 As Label
    Friend WithEvents Stock_Ind18 As Label
    Friend WithEvents Stock18 As Label
    Friend WithEvents Average18 As Label
    Friend WithEvents Buy18 As Label
    Friend WithEvents Sell18 As Label
    Friend WithEvents Name18 As Label
    Friend WithEvents Sell_Ind17 As Label
    Friend WithEvents Buy_Ind17 As Label
    Friend WithEvents Stock_Ind17 As Label
    Friend WithEvents Stock17 As Label
    Friend WithEvents Average17 As Label
    Friend WithEvents Buy17 As Label
    Friend WithEvents Sell17 As Label
    Friend WithEvents Name17 As Label
    Friend WithEvents Sell_Ind16 As Label
    Friend WithEvents Buy_Ind16 As Label
    Friend WithEvents Stock_Ind16 As Label
    Friend WithEvents Stock16 As Label
    Friend WithEvents Average16 As Label
    Friend WithEvents Buy16 As Label
    Friend WithEvents Sell16 As Label
End Class
