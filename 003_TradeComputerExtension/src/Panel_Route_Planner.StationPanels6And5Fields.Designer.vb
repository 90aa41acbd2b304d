Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents Value_CSPrice3 As Label
    Friend WithEvents Value_CSell3 As Label
    Friend WithEvents Value_StationDistance3 As Label
    Friend WithEvents Value_JumpDistance3 As Label
    Friend WithEvents Value_StationName3 As Label

    Friend WithEvents Value_StarName3 As Label

    Friend WithEvents Value_Order3 As Label

    Friend WithEvents Station_Panel6 As Panel
    Friend WithEvents Value_StationEco6 As Label

    Friend WithEvents Value_StationAllegiance6 As Label
    Friend WithEvents Value_CBDiscount6 As Label
    Friend WithEvents Value_CBPrice6 As Label
    Friend WithEvents Value_CSProfit6 As Label
    Friend WithEvents Value_StationType6 As PictureBox
    Friend WithEvents Value_SystemSecurity6 As Label
    Friend WithEvents Value_TravelTime6 As Label
    Friend WithEvents Value_DataAge6 As Label
    Friend WithEvents Value_CBuy6 As Label
    Friend WithEvents Value_CSPrice6 As Label
    Friend WithEvents Value_CSell6 As Label
    Friend WithEvents Value_StationDistance6 As Label
    Friend WithEvents Value_JumpDistance6 As Label
    Friend WithEvents Value_StationName6 As Label
    Friend WithEvents Value_StarName6 As Label
    Friend WithEvents Value_Order6 As Label

    Friend WithEvents Station_Panel5 As Panel
    Friend WithEvents Value_StationEco5 As Label
    Friend WithEvents Value_StationAllegiance5 As Label
    Friend WithEvents Value_CBDiscount5 As Label
    Friend WithEvents Value_CBPrice5 As Label
End Class
