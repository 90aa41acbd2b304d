Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents SS_Distance1 As Label
    Friend WithEvents SS_Distance2 As Label
    Friend WithEvents SS_Distance3 As Label
    Friend WithEvents SS_Distance4 As Label
    Friend WithEvents SS_Distance5 As Label
    Friend WithEvents SS_Distance6 As Label
    Friend WithEvents SS_Distance7 As Label
    Friend WithEvents SS_Distance8 As Label
    Friend WithEvents SS_Distance9 As Label
    Friend WithEvents SS_Visits1 As Label
    Friend WithEvents SS_Visits2 As Label
    Friend WithEvents SS_Visits3 As Label
    Friend WithEvents SS_Visits4 As Label
    Friend WithEvents SS_Visits5 As Label
    Friend WithEvents SS_Visits6 As Label
    Friend WithEvents SS_Visits7 As Label
    Friend WithEvents SS_Visits8 As Label
    Friend WithEvents SS_Visits9 As Label
    Friend WithEvents SB_StarSystems As VScrollBar
    Friend WithEvents SS_StarClass10 As Label
    Friend WithEvents SS_Explore10 As Label
    Friend WithEvents SS_Distance10 As Label
    Friend WithEvents SS_Visits10 As Label
    Friend WithEvents BTN_FilterSystems As PictureBox
    Friend WithEvents SRT_SS_StarName As Label
    Friend WithEvents SRT_SS_Exploration As Label
End Class
