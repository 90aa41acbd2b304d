Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents Value_CSProfit5 As Label
    Friend WithEvents Value_StationType5 As PictureBox
    Friend WithEvents Value_SystemSecurity5 As Label
    Friend WithEvents Value_TravelTime5 As Label
    Friend WithEvents Value_DataAge5 As Label
    Friend WithEvents Value_CBuy5 As Label
    Friend WithEvents Value_CSPrice5 As Label
    Friend WithEvents Value_CSell5 As Label
    Friend WithEvents Value_StationDistance5 As Label
    Friend WithEvents Value_JumpDistance5 As Label
    Friend WithEvents Value_StationName5 As Label
    Friend WithEvents Value_StarName5 As Label
    Friend WithEvents Value_Order5 As Label
    Friend WithEvents Station_Panel4 As Panel
    Friend WithEvents Value_StationEco4 As Label
    Friend WithEvents Value_StationAllegiance4 As Label
    Friend WithEvents Value_CBDiscount4 As Label
    Friend WithEvents Value_CBPrice4 As Label
    Friend WithEvents Value_CSProfit4 As Label
    Friend WithEvents Value_StationType4 As PictureBox
    Friend WithEvents Value_SystemSecurity4 As Label
    Friend WithEvents Value_TravelTime4 As Label
    Friend WithEvents Value_DataAge4 As Label
    Friend WithEvents Value_CBuy4 As Label
    Friend WithEvents Value_CSPrice4 As Label
    Friend WithEvents Value_CSell4 As Label
    Friend WithEvents Value_StationDistance4 As Label
    Friend WithEvents Value_JumpDistance4 As Label
End Class
