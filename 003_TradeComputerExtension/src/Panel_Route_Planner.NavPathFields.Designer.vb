Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents TS_Profit7 As Label
    Friend WithEvents TS_Profit2 As Label
    Friend WithEvents TS_Profit6 As Label
    Friend WithEvents TS_Profit3 As Label
    Friend WithEvents TS_Profit5 As Label
    Friend WithEvents TS_Profit4 As Label
    Friend WithEvents TF_Security_High As Label
    Friend WithEvents TXT_Security_High As Label
    Friend WithEvents FRM_NavPath As System.Windows.Forms.Panel
    Friend WithEvents BTN_NavPath As Label
    Friend WithEvents Sort_SDistStar_Icon As Label
    Friend WithEvents Sort_SDistStar As Label
    Friend WithEvents TS_SDistStar1 As Label
    Friend WithEvents TS_SDistStar2 As Label
    Friend WithEvents TS_SDistStar3 As Label
    Friend WithEvents TS_SDistStar4 As Label
    Friend WithEvents TS_SDistStar10 As Label
    Friend WithEvents TS_SDistStar5 As Label
    Friend WithEvents TS_SDistStar9 As Label
    Friend WithEvents TS_SDistStar6 As Label
    Friend WithEvents TS_SDistStar8 As Label
    Friend WithEvents TS_SDistStar7 As Label
    Friend WithEvents SS_Label As Label
End Class
