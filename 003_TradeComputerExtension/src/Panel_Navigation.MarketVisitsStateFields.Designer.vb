Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents MD_Discount5 As Label
    Friend WithEvents MD_Discount4 As Label
    Friend WithEvents MD_Discount3 As Label
    Friend WithEvents MD_Discount2 As Label
    Friend WithEvents MD_Discount1 As Label
    Friend WithEvents MD_Eco11 As Label
    Friend WithEvents MD_Type11 As Label
    Friend WithEvents MD_Back11 As Label
    Friend WithEvents MD_Visits11 As Label
    Friend WithEvents MD_State11 As Label
    Friend WithEvents MD_Discount11 As Label
    Friend WithEvents MD_Profit11 As Label
    Friend WithEvents MD_Distance11 As Label
    Friend WithEvents MD_Age11 As Label
    Friend WithEvents MD_DistStar11 As Label
    Friend WithEvents MD_Visits10 As Label
    Friend WithEvents MD_Visits9 As Label
    Friend WithEvents MD_Visits8 As Label
    Friend WithEvents MD_Visits7 As Label
    Friend WithEvents MD_Visits6 As Label
    Friend WithEvents MD_Visits5 As Label
    Friend WithEvents MD_Visits4 As Label
    Friend WithEvents MD_Visits3 As Label
    Friend WithEvents MD_Visits2 As Label
    Friend WithEvents MD_Visits1 As Label
    Friend WithEvents MD_State10 As Label
    Friend WithEvents MD_State9 As Label
    Friend WithEvents MD_State8 As Label
    Friend WithEvents MD_State7 As Label
    Friend WithEvents MD_State6 As Label
End Class
