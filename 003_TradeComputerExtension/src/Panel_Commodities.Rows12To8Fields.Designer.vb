Partial Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    Friend WithEvents Sell12 As Label
    Friend WithEvents Name12 As Label
    Friend WithEvents Sell_Ind11 As Label
    Friend WithEvents Buy_Ind11 As Label
    Friend WithEvents Stock_Ind11 As Label
    Friend WithEvents Stock11 As Label
    Friend WithEvents Average11 As Label
    Friend WithEvents Buy11 As Label
    Friend WithEvents Sell11 As Label
    Friend WithEvents Name11 As Label
    Friend WithEvents Sell_Ind10 As Label
    Friend WithEvents Buy_Ind10 As Label
    Friend WithEvents Stock_Ind10 As Label
    Friend WithEvents Stock10 As Label
    Friend WithEvents Average10 As Label
    Friend WithEvents Buy10 As Label
    Friend WithEvents Sell10 As Label
    Friend WithEvents Name10 As Label
    Friend WithEvents Sell_Ind9 As Label
    Friend WithEvents Buy_Ind9 As Label
    Friend WithEvents Stock_Ind9 As Label
    Friend WithEvents Stock9 As Label
    Friend WithEvents Average9 As Label
    Friend WithEvents Buy9 As Label
    Friend WithEvents Sell9 As Label
    Friend WithEvents Name9 As Label
    Friend WithEvents Sell_Ind8 As Label
    Friend WithEvents Buy_Ind8 As Label
    Friend WithEvents Stock_Ind8 As Label
    Friend WithEvents Stock8 As Label
    Friend WithEvents Average8 As Label
End Class
