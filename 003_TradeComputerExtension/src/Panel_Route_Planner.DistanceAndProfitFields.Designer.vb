Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents TS_SDist10 As Label
    Friend WithEvents TS_SDist5 As Label
    Friend WithEvents TS_SDist9 As Label
    Friend WithEvents TS_SDist6 As Label
    Friend WithEvents TS_SDist8 As Label
    Friend WithEvents TS_SDist7 As Label
    Friend WithEvents Sort_SDist As Label
    Friend WithEvents Back_Buy As Label
    Friend WithEvents Back_Sell As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Back_Stations As Label
    Friend WithEvents Sort_EDist_Icon As Label
    Friend WithEvents BTN_AddStation As Label
    Friend WithEvents BTN_CancelStation As Label
    Friend WithEvents Label_DistEnd As Label
    Friend WithEvents Label_ProfitTotal As Label
    Friend WithEvents Value_ProfitTotal1 As Label
    Friend WithEvents Value_DistEnd1 As Label
    Friend WithEvents Value_ProfitTotal2 As Label
    Friend WithEvents Value_DistEnd2 As Label
    Friend WithEvents Value_ProfitTotal3 As Label
    Friend WithEvents Value_DistEnd3 As Label
    Friend WithEvents Value_ProfitTotal6 As Label
    Friend WithEvents Value_DistEnd6 As Label
    Friend WithEvents Value_ProfitTotal5 As Label
    Friend WithEvents Value_DistEnd5 As Label
    Friend WithEvents Value_ProfitTotal4 As Label
    Friend WithEvents Value_DistEnd4 As Label
    Friend WithEvents VDiv2 As Label
    Friend WithEvents VDiv1 As Label
    Friend WithEvents HDiv6 As Label
    Friend WithEvents HDiv5 As Label
    Friend WithEvents HDiv4 As Label
End Class
