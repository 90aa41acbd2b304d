Partial Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    Friend WithEvents Average4 As Label
    Friend WithEvents Buy4 As Label
    Friend WithEvents Sell4 As Label
    Friend WithEvents Name4 As Label
    Friend WithEvents Sell_Ind3 As Label
    Friend WithEvents Buy_Ind3 As Label
    Friend WithEvents Stock_Ind3 As Label
    Friend WithEvents Stock3 As Label
    Friend WithEvents Average3 As Label
    Friend WithEvents Buy3 As Label
    Friend WithEvents Sell3 As Label
    Friend WithEvents Name3 As Label
    Friend WithEvents SB_Commodities As VScrollBar
    Friend WithEvents Com_Highlight As Label
    Friend WithEvents BTN_SelectStation_WD3 As Label
    Friend WithEvents FRM_Markets As Panel
    Friend WithEvents Label190 As Label
    Friend WithEvents BTN_Preview As Label
    Friend WithEvents Value_Distance5 As Label
    Friend WithEvents Value_Eco5 As Label
    Friend WithEvents Value_Profit5 As Label
    Friend WithEvents PIC5 As PictureBox
    Friend WithEvents Value_Market5 As Label
    Friend WithEvents Value_Distance4 As Label
    Friend WithEvents Value_Eco4 As Label
    Friend WithEvents Value_Profit4 As Label
    Friend WithEvents PIC4 As PictureBox
    Friend WithEvents Value_Market4 As Label
    Friend WithEvents Value_Distance3 As Label
    Friend WithEvents Value_Eco3 As Label
    Friend WithEvents Value_Profit3 As Label
    Friend WithEvents PIC3 As PictureBox
    Friend WithEvents Value_Market3 As Label
End Class
