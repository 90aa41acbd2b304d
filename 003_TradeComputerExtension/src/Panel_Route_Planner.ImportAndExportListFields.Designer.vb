Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents SI_Select1 As Label
    Friend WithEvents SI_Stock3 As Label
    Friend WithEvents SI_Select As Label
    Friend WithEvents SI_Balance3 As Label
    Friend WithEvents SI_Stock2 As Label
    Friend WithEvents SI_Balance2 As Label
    Friend WithEvents SI_Stock1 As Label
    Friend WithEvents SI_Balance1 As Label
    Friend WithEvents TXT_Stock1 As Label
    Friend WithEvents TXT_Balance1 As Label
    Friend WithEvents SI_Scrollbar As VScrollBar
    Friend WithEvents SI_Price5 As Label
    Friend WithEvents SI_Price4 As Label
    Friend WithEvents SI_Price3 As Label
    Friend WithEvents SI_Price2 As Label
    Friend WithEvents SI_Price1 As Label
    Friend WithEvents TXT_Price1 As Label
    Friend WithEvents TXT_Commodity1 As Label
    Friend WithEvents SI_Back1 As Label
    Friend WithEvents SI_Back2 As Label
    Friend WithEvents SI_Back3 As Label
    Friend WithEvents SI_Back4 As Label
    Friend WithEvents SI_Back5 As Label
    Friend WithEvents SE_Select5 As Label
    Friend WithEvents SE_Stock5 As Label
    Friend WithEvents SE_Select4 As Label
    Friend WithEvents SE_Balance5 As Label
    Friend WithEvents SE_Select3 As Label
    Friend WithEvents SE_Stock4 As Label
    Friend WithEvents SE_Select2 As Label
    Friend WithEvents SE_Balance4 As Label
    Friend WithEvents SE_Stock3 As Label
    Friend WithEvents SE_Select As Label
    Friend WithEvents SE_Balance3 As Label
    Friend WithEvents SE_Stock2 As Label
    Friend WithEvents SE_Balance2 As Label
    Friend WithEvents SE_Stock1 As Label
    Friend WithEvents SE_Balance1 As Label
    Friend WithEvents TXT_Stock2 As Label
End Class
