Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents VDiv42 As Label
    Friend WithEvents VDiv41 As Label
    Friend WithEvents HDiv46 As Label
    Friend WithEvents HDiv45 As Label
    Friend WithEvents HDiv44 As Label
    Friend WithEvents HDiv41 As Label
    Friend WithEvents HDiv43 As Label
    Friend WithEvents HDiv42 As Label
    Friend WithEvents Label_StationFaction As Label
    Friend WithEvents Value_StationFaction1 As Label
    Friend WithEvents Value_StationFaction2 As Label
    Friend WithEvents Value_StationFaction3 As Label
    Friend WithEvents Value_StationFaction6 As Label
    Friend WithEvents Value_StationFaction5 As Label
    Friend WithEvents Value_StationFaction4 As Label
    Friend WithEvents Value_MarketCount As Label
    Friend WithEvents BTN_SControl1 As Label
    Friend WithEvents BTN_SControl2 As Label
    Friend WithEvents BTN_SControl3 As Label
    Friend WithEvents BTN_SControl6 As Label
    Friend WithEvents BTN_SControl5 As Label
    Friend WithEvents BTN_SControl4 As Label
    Friend WithEvents TB_Name As TextBox
    Friend WithEvents SE_Profit6 As Label
    Friend WithEvents SE_Profit5 As Label
    Friend WithEvents SE_Profit4 As Label
    Friend WithEvents SE_Profit3 As Label
    Friend WithEvents SE_Profit2 As Label
    Friend WithEvents SE_Profit1 As Label
    Friend WithEvents TXT_FProfit As Label
    Friend WithEvents SE_Markets6 As Label
    Friend WithEvents SE_Markets5 As Label
    Friend WithEvents SE_Markets4 As Label
End Class
