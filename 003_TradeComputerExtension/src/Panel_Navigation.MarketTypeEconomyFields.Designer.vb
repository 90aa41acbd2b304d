Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents MD_Type6 As Label
    Friend WithEvents MD_Type5 As Label
    Friend WithEvents MD_Type4 As Label
    Friend WithEvents MD_Type3 As Label
    Friend WithEvents MD_Type2 As Label
    Friend WithEvents MD_Type1 As Label
    Friend WithEvents MD_DistStar9 As Label
    Friend WithEvents MD_DistStar8 As Label
    Friend WithEvents MD_DistStar7 As Label
    Friend WithEvents MD_DistStar6 As Label
    Friend WithEvents MD_DistStar5 As Label
    Friend WithEvents MD_DistStar4 As Label
    Friend WithEvents MD_DistStar3 As Label
    Friend WithEvents MD_DistStar2 As Label
    Friend WithEvents MD_DistStar1 As Label
    Friend WithEvents MD_Eco9 As Label
    Friend WithEvents MD_Eco8 As Label
    Friend WithEvents MD_Eco7 As Label
    Friend WithEvents MD_Eco6 As Label
    Friend WithEvents MD_Eco5 As Label
    Friend WithEvents MD_Eco4 As Label
    Friend WithEvents MD_Eco3 As Label
    Friend WithEvents MD_Eco2 As Label
    Friend WithEvents MD_Eco1 As Label
    Friend WithEvents MD_Back9 As Label
    Friend WithEvents MD_Back8 As Label
    Friend WithEvents MD_Back7 As Label
    Friend WithEvents MD_Back6 As Label
    Friend WithEvents MD_Back5 As Label
    Friend WithEvents MD_Back4 As Label
End Class
