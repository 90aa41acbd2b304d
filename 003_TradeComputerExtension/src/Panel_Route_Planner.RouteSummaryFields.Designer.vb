Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents Value_StationName4 As Label
    Friend WithEvents Value_StarName4 As Label
    Friend WithEvents Value_Order4 As Label
    Friend WithEvents FRM_TS_Select As Panel
    Friend WithEvents Panel_RouteSummary As Panel
    Friend WithEvents Value_TravelDistance As Label
    Friend WithEvents Value_NeededJumps As Label
    Friend WithEvents Value_TravelTime As Label
    Friend WithEvents Value_RouteProfit As Label
    Friend WithEvents Value_StationCount As Label
    Friend WithEvents Label125 As Label
    Friend WithEvents Label_RouteSummary As Label
    Friend WithEvents SE_Avg6 As Label
    Friend WithEvents SI_Avg6 As Label
    Friend WithEvents SE_Select6 As Label
    Friend WithEvents SE_Stock6 As Label
    Friend WithEvents SI_Stock6 As Label
    Friend WithEvents SE_Balance6 As Label
    Friend WithEvents SE_Price6 As Label
    Friend WithEvents SI_Balance6 As Label
    Friend WithEvents SE_Back6 As Label
    Friend WithEvents Sort_DataAge_Icon As Label
    Friend WithEvents SE_Avg5 As Label
    Friend WithEvents SI_Price6 As Label
    Friend WithEvents SE_Avg4 As Label
    Friend WithEvents TS_Security1 As Label
    Friend WithEvents SE_Avg3 As Label
    Friend WithEvents SI_Back6 As Label
    Friend WithEvents SE_Avg2 As Label
    Friend WithEvents TS_Security2 As Label
    Friend WithEvents SE_Avg1 As Label
    Friend WithEvents SI_Select6 As Label
    Friend WithEvents TXT_Avg2 As Label
    Friend WithEvents TS_Security3 As Label
    Friend WithEvents SI_Avg5 As Label
    Friend WithEvents TS_Security4 As Label
    Friend WithEvents SI_Avg4 As Label
End Class
