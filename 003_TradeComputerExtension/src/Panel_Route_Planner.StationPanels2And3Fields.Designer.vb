Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents Value_StationEco2 As Windows.Forms.Label
    Friend WithEvents Value_StationAllegiance2 As Windows.Forms.Label
    Friend WithEvents Value_CBDiscount2 As Windows.Forms.Label
    Friend WithEvents Value_CBPrice2 As Windows.Forms.Label
    Friend WithEvents Value_CSProfit2 As Windows.Forms.Label
    Friend WithEvents Value_SystemSecurity2 As Windows.Forms.Label
    Friend WithEvents Value_TravelTime2 As Windows.Forms.Label
    Friend WithEvents Value_DataAge2 As Windows.Forms.Label
    Friend WithEvents Value_CBuy2 As Windows.Forms.Label
    Friend WithEvents Value_CSPrice2 As Windows.Forms.Label
    Friend WithEvents Value_CSell2 As Windows.Forms.Label
    Friend WithEvents Value_StationDistance2 As Windows.Forms.Label
    Friend WithEvents Value_JumpDistance2 As Windows.Forms.Label
    Friend WithEvents Value_StationName2 As Windows.Forms.Label
    Friend WithEvents Value_StarName2 As Windows.Forms.Label
    Friend WithEvents Value_Order2 As Windows.Forms.Label
    Friend WithEvents Value_StationType2 As Windows.Forms.PictureBox
    Friend WithEvents Station_Panel3 As Windows.Forms.Panel
    Friend WithEvents Value_StationEco3 As Windows.Forms.Label
    Friend WithEvents Value_StationAllegiance3 As Windows.Forms.Label
    Friend WithEvents Value_CBDiscount3 As Windows.Forms.Label
    Friend WithEvents Value_CBPrice3 As Windows.Forms.Label
    Friend WithEvents Value_CSProfit3 As Windows.Forms.Label
    Friend WithEvents Value_StationType3 As Windows.Forms.PictureBox
    Friend WithEvents Value_SystemSecurity3 As Windows.Forms.Label
    Friend WithEvents Value_TravelTime3 As Windows.Forms.Label
    Friend WithEvents Value_DataAge3 As Windows.Forms.Label
    Friend WithEvents Value_CBuy3 As Windows.Forms.Label
End Class
