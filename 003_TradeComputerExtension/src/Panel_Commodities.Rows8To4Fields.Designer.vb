Partial Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    Friend WithEvents Buy8 As Label
    Friend WithEvents Sell8 As Label
    Friend WithEvents Name8 As Label
    Friend WithEvents Sell_Ind7 As Label
    Friend WithEvents Buy_Ind7 As Label
    Friend WithEvents Stock_Ind7 As Label
    Friend WithEvents Stock7 As Label
    Friend WithEvents Average7 As Label
    Friend WithEvents Buy7 As Label
    Friend WithEvents Sell7 As Label
    Friend WithEvents Name7 As Label
    Friend WithEvents Sell_Ind6 As Label
    Friend WithEvents Buy_Ind6 As Label
    Friend WithEvents Stock_Ind6 As Label
    Friend WithEvents Stock6 As Label
    Friend WithEvents Average6 As Label
    Friend WithEvents Buy6 As Label
    Friend WithEvents Sell6 As Label
    Friend WithEvents Name6 As Label
    Friend WithEvents Sell_Ind5 As Label
    Friend WithEvents Buy_Ind5 As Label
    Friend WithEvents Stock_Ind5 As Label
    Friend WithEvents Stock5 As Label
    Friend WithEvents Average5 As Label
    Friend WithEvents Buy5 As Label
    Friend WithEvents Sell5 As Label
    Friend WithEvents Name5 As Label
    Friend WithEvents Sell_Ind4 As Label
    Friend WithEvents Buy_Ind4 As Label
    Friend WithEvents Stock_Ind4 As Label
    Friend WithEvents Stock4 As Label
End Class
