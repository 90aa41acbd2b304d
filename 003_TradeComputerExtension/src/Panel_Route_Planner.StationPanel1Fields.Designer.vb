Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label_SystemSecurity As System.Windows.Forms.Label
    Friend WithEvents Label_TravelTime As System.Windows.Forms.Label
    Friend WithEvents Label_DataAge As System.Windows.Forms.Label
    Friend WithEvents Label_CBuy As System.Windows.Forms.Label
    Friend WithEvents Label_CSell As System.Windows.Forms.Label
    Friend WithEvents Label_StationDistance As System.Windows.Forms.Label
    Friend WithEvents Label_JumpDistance As System.Windows.Forms.Label
    Friend WithEvents Label_StarName As System.Windows.Forms.Label
    Friend WithEvents Label_StationName As System.Windows.Forms.Label
    Friend WithEvents Label_Order As System.Windows.Forms.Label
    Friend WithEvents TR_Scrollbar As System.Windows.Forms.HScrollBar
    Friend WithEvents Station_Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Value_StationEco1 As System.Windows.Forms.Label
    Friend WithEvents Value_StationAllegiance1 As System.Windows.Forms.Label
    Friend WithEvents Value_CBDiscount1 As System.Windows.Forms.Label
    Friend WithEvents Value_CBPrice1 As System.Windows.Forms.Label
    Friend WithEvents Value_CSProfit1 As System.Windows.Forms.Label
    Friend WithEvents Value_StationType1 As System.Windows.Forms.PictureBox
    Friend WithEvents Value_SystemSecurity1 As System.Windows.Forms.Label
    Friend WithEvents Value_TravelTime1 As System.Windows.Forms.Label
    Friend WithEvents Value_DataAge1 As System.Windows.Forms.Label
    Friend WithEvents Value_CBuy1 As System.Windows.Forms.Label
    Friend WithEvents Value_CSPrice1 As System.Windows.Forms.Label
    Friend WithEvents Value_CSell1 As System.Windows.Forms.Label
    Friend WithEvents Value_StationDistance1 As System.Windows.Forms.Label
    Friend WithEvents Value_JumpDistance1 As System.Windows.Forms.Label
    Friend WithEvents Value_StarName1 As System.Windows.Forms.Label
    Friend WithEvents Value_StationName1 As System.Windows.Forms.Label
    Friend WithEvents Value_Order1 As System.Windows.Forms.Label
    Friend WithEvents Station_Panel2 As System.Windows.Forms.Panel
End Class
