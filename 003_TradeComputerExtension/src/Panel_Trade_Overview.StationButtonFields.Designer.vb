Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    Friend WithEvents POS_Export_Price2 As Label
    Friend WithEvents POS_Export_Name2 As Label
    Friend WithEvents POS_Export_Balance1 As Label
    Friend WithEvents POS_Export_Price1 As Label
    Friend WithEvents POS_Export_Name1 As Label
    Friend WithEvents POS_OutfitView As TreeView
    Friend WithEvents FRM_POS_Outfitting As GroupBox
    Friend WithEvents FRM_POS_Shipyard As GroupBox
    Friend WithEvents LB_POS_Shipyard As CheckedListBox
    Friend WithEvents POS_Export_Balance10 As Label
    Friend WithEvents POS_Export_Price10 As Label
    Friend WithEvents POS_Export_Name10 As Label
    Friend WithEvents POS_Export_Balance9 As Label
    Friend WithEvents POS_Export_Price9 As Label
    Friend WithEvents POS_Export_Name9 As Label
    Friend WithEvents POS_Export_Balance8 As Label
    Friend WithEvents POS_Export_Price8 As Label
    Friend WithEvents POS_Export_Name8 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents TXT_Advisor As Label
    Friend WithEvents BTN_BestBuy As Label
    Friend WithEvents BTN_BestSell As Label
    Friend WithEvents Label127 As Label
    Friend WithEvents TXT_DES_Details As Label
    Friend WithEvents FRM_DES_Shipyard As GroupBox
    Friend WithEvents LB_DES_Shipyard As CheckedListBox
    Friend WithEvents FRM_DES_Outfitting As GroupBox
    Friend WithEvents DES_OutfitView As TreeView
    Friend WithEvents FRM_DES_Notes As GroupBox
    Friend WithEvents DES_Note As TextBox
    Friend WithEvents BTN_DES_Shipyard As Label
    Friend WithEvents BTN_DES_Outfitting As Label
    Friend WithEvents BTN_DES_Notes As Label
    Friend WithEvents BTN_DES_Exports As Label
    Friend WithEvents BTN_DES_Imports As Label
    Friend WithEvents BTN_Next As Label
    Friend WithEvents BTN_Prev As Label
End Class
