Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label136 As Label
    Friend WithEvents SL_Back11 As Label
    Friend WithEvents SL_Back10 As Label
    Friend WithEvents SL_Back9 As Label
    Friend WithEvents SL_Back8 As Label
    Friend WithEvents SL_Back7 As Label
    Friend WithEvents SL_Back6 As Label
    Friend WithEvents SL_Back5 As Label
    Friend WithEvents SL_Back4 As Label
    Friend WithEvents SL_Back3 As Label
    Friend WithEvents SL_Back2 As Label
    Friend WithEvents SL_Back1 As Label
    Friend WithEvents SL_Visits11 As Label
    Friend WithEvents SL_Security11 As Label
    Friend WithEvents SL_Distance11 As Label
    Friend WithEvents SL_Planetary11 As Label
    Friend WithEvents SL_Type11 As Label
    Friend WithEvents SL_DStar11 As Label
    Friend WithEvents SL_Star11 As Label
    Friend WithEvents SL_Name11 As Label
    Friend WithEvents SL_Visits10 As Label
    Friend WithEvents SL_Visits9 As Label
    Friend WithEvents SL_Visits8 As Label
    Friend WithEvents SL_Visits7 As Label
    Friend WithEvents SL_Visits6 As Label
    Friend WithEvents SL_Visits5 As Label
    Friend WithEvents SL_Visits4 As Label
    Friend WithEvents SL_Visits3 As Label
    Friend WithEvents SL_Visits2 As Label
    Friend WithEvents SL_Visits1 As Label
    Friend WithEvents SL_Security10 As Label
    Friend WithEvents SL_Security9 As Label
    Friend WithEvents SL_Security8 As Label
    Friend WithEvents SL_Security7 As Label
    Friend WithEvents SL_Security6 As Label
    Friend WithEvents SL_Security5 As Label
    Friend WithEvents SL_Security4 As Label
End Class
