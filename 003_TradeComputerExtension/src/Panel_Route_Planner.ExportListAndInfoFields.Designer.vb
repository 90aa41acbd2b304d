Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents TXT_Balance2 As Label
    Friend WithEvents SE_Scrollbar As VScrollBar
    Friend WithEvents SE_Price5 As Label
    Friend WithEvents SE_Price4 As Label
    Friend WithEvents SE_Price3 As Label
    Friend WithEvents SE_Price2 As Label
    Friend WithEvents SE_Price1 As Label
    Friend WithEvents TXT_Price2 As Label
    Friend WithEvents TXT_Commodity2 As Label
    Friend WithEvents SE_Back1 As Label
    Friend WithEvents SE_Back2 As Label
    Friend WithEvents SE_Back3 As Label
    Friend WithEvents SE_Back4 As Label
    Friend WithEvents SE_Back5 As Label
    Friend WithEvents Sort_Discount_Icon As Label
    Friend WithEvents Sort_Eco_Icon As Label
    Friend WithEvents Sort_Alleg_Icon As Label
    Friend WithEvents Sort_Station_Icon As Label
    Friend WithEvents Sort_Star_Icon As Label
    Friend WithEvents BTN_Hide As Label
    Friend WithEvents Panel_Info As Label
    Friend WithEvents TXT_Operation As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TXT_Markets As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents TXT_MarketWares As Label
    Friend WithEvents TXT_Pool As Label
    Friend WithEvents TS_Highlight As Label
    Friend WithEvents BTN_Control As Label
    Friend WithEvents SE_Select1 As Label
    Friend WithEvents WaitForStationCalc As PictureBox
    Friend WithEvents TS_Update10 As Label
    Friend WithEvents TS_Update9 As Label
    Friend WithEvents TS_Update8 As Label
    Friend WithEvents TS_Update7 As Label
    Friend WithEvents TS_Update6 As Label
    Friend WithEvents TS_Update5 As Label
    Friend WithEvents TS_Update4 As Label
    Friend WithEvents TS_Update3 As Label
End Class
