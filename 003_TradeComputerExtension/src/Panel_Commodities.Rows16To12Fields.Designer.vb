Partial Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    Friend WithEvents Name16 As System.Windows.Forms.Label
    Friend WithEvents Sell_Ind15 As System.Windows.Forms.Label
    Friend WithEvents Buy_Ind15 As System.Windows.Forms.Label
    Friend WithEvents Stock_Ind15 As System.Windows.Forms.Label
    Friend WithEvents Stock15 As System.Windows.Forms.Label
    Friend WithEvents Average15 As System.Windows.Forms.Label
    Friend WithEvents Buy15 As System.Windows.Forms.Label
    Friend WithEvents Sell15 As System.Windows.Forms.Label
    Friend WithEvents Name15 As System.Windows.Forms.Label
    Friend WithEvents Sell_Ind14 As System.Windows.Forms.Label
    Friend WithEvents Buy_Ind14 As System.Windows.Forms.Label
    Friend WithEvents Stock_Ind14 As System.Windows.Forms.Label
    Friend WithEvents Stock14 As System.Windows.Forms.Label
    Friend WithEvents Average14 As System.Windows.Forms.Label
    Friend WithEvents Buy14 As System.Windows.Forms.Label
    Friend WithEvents Sell14 As System.Windows.Forms.Label
    Friend WithEvents Name14 As System.Windows.Forms.Label
    Friend WithEvents Sell_Ind13 As System.Windows.Forms.Label
    Friend WithEvents Buy_Ind13 As System.Windows.Forms.Label
    Friend WithEvents Stock_Ind13 As System.Windows.Forms.Label
    Friend WithEvents Stock13 As System.Windows.Forms.Label
    Friend WithEvents Average13 As System.Windows.Forms.Label
    Friend WithEvents Buy13 As System.Windows.Forms.Label
    Friend WithEvents Sell13 As System.Windows.Forms.Label
    Friend WithEvents Name13 As System.Windows.Forms.Label
    Friend WithEvents Sell_Ind12 As System.Windows.Forms.Label
    Friend WithEvents Buy_Ind12 As System.Windows.Forms.Label
    Friend WithEvents Stock_Ind12 As System.Windows.Forms.Label
    Friend WithEvents Stock12 As System.Windows.Forms.Label
    Friend WithEvents Average12 As System.Windows.Forms.Label
    Friend WithEvents Buy12 As System.Windows.Forms.Label

End Class
