Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    Friend WithEvents FM_Stock2 As Label
    Friend WithEvents FM_Stock1 As Label
    Friend WithEvents FM_Distance9 As Label
    Friend WithEvents FM_Price9 As Label
    Friend WithEvents FM_Distance8 As Label
    Friend WithEvents FM_Price8 As Label
    Friend WithEvents FM_Distance7 As Label
    Friend WithEvents FM_Price7 As Label
    Friend WithEvents FM_Distance6 As Label
    Friend WithEvents FM_Price6 As Label
    Friend WithEvents FM_Distance5 As Label
    Friend WithEvents FM_Price5 As Label
    Friend WithEvents FM_Distance4 As Label
    Friend WithEvents FM_Price4 As Label
    Friend WithEvents FM_Distance3 As Label
    Friend WithEvents FM_Price3 As Label
    Friend WithEvents FM_Distance2 As Label
    Friend WithEvents FM_Price2 As Label
    Friend WithEvents FM_Distance1 As Label
    Friend WithEvents FM_Price1 As Label
    Friend WithEvents FM_ScrollBar As VScrollBar
    Friend WithEvents FM_Name9 As Label
    Friend WithEvents FM_Name8 As Label
    Friend WithEvents FM_Name7 As Label
    Friend WithEvents FM_Name6 As Label
    Friend WithEvents FM_Name5 As Label
    Friend WithEvents FM_Name4 As Label
    Friend WithEvents FM_Name3 As Label
End Class
