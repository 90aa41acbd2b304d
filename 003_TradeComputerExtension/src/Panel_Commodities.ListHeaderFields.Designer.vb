Partial Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label17 As Label
    Friend WithEvents Value_Commodity As Label
    Friend WithEvents TXT_BuyFromMarket As Label
    Friend WithEvents BTN_SelectStation As Label
    Friend WithEvents FRM_Commodities As Panel
    Friend WithEvents Label163 As Label
    Friend WithEvents TXT_Average As Label
    Friend WithEvents TXT_Stock As Label
    Friend WithEvents TXT_Buy As Label
    Friend WithEvents TXT_Sell As Label
    Friend WithEvents TXT_Commodity As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Name1 As Label
    Friend WithEvents Stock1 As Label
    Friend WithEvents Average1 As Label
    Friend WithEvents Buy1 As Label
    Friend WithEvents Sell1 As Label
    Friend WithEvents Sell_Ind1 As Label
    Friend WithEvents Buy_Ind1 As Label
    Friend WithEvents Stock_Ind1 As Label
    Friend WithEvents BTN_SelectCategory As Label
    Friend WithEvents Sell_Ind2 As Label
    Friend WithEvents Buy_Ind2 As Label
    Friend WithEvents Stock_Ind2 As Label
    Friend WithEvents Stock2 As Label
    Friend WithEvents Average2 As Label
    Friend WithEvents Buy2 As Label
    Friend WithEvents Sell2 As Label
    Friend WithEvents Name2 As Label
    Friend WithEvents Sell_Ind20 As Label
    Friend WithEvents Buy_Ind20 As Label
    Friend WithEvents Stock_Ind20 As Label
    Friend WithEvents Stock20 As Label
    Friend WithEvents Average20 As Label
    Friend WithEvents Buy20 As Label
    Friend WithEvents Sell20 As Label
    Friend WithEvents Name20 As Label
End Class
