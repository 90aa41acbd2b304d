Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents MD_Profit2 As Label
    Friend WithEvents MD_Profit1 As Label
    Friend WithEvents MD_Distance10 As Label
    Friend WithEvents MD_Age10 As Label
    Friend WithEvents MD_Type10 As Label
    Friend WithEvents MD_DistStar10 As Label
    Friend WithEvents MD_Eco10 As Label
    Friend WithEvents MD_Back10 As Label
    Friend WithEvents MD_Scrollbar As VScrollBar
    Friend WithEvents MD_Distance9 As Label
    Friend WithEvents MD_Distance8 As Label
    Friend WithEvents MD_Distance7 As Label
    Friend WithEvents MD_Distance6 As Label
    Friend WithEvents MD_Distance5 As Label
    Friend WithEvents MD_Distance4 As Label
    Friend WithEvents MD_Distance3 As Label
    Friend WithEvents MD_Distance2 As Label
    Friend WithEvents MD_Distance1 As Label
    Friend WithEvents MD_Age9 As Label
    Friend WithEvents MD_Age8 As Label
    Friend WithEvents MD_Age7 As Label
    Friend WithEvents MD_Age6 As Label
    Friend WithEvents MD_Age5 As Label
    Friend WithEvents MD_Age4 As Label
    Friend WithEvents MD_Age3 As Label
    Friend WithEvents MD_Age2 As Label
    Friend WithEvents MD_Age1 As Label
    Friend WithEvents MD_Type9 As Label
    Friend WithEvents MD_Type8 As Label
    Friend WithEvents MD_Type7 As Label

End Class
