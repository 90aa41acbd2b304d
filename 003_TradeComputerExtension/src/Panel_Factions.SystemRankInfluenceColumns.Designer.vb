Partial Class Panel_Factions
    Inherits System.Windows.Forms.Form

    Friend WithEvents Rank2 As Label
    Friend WithEvents Rank1 As Label
    Friend WithEvents SRT_SS_Rank As Label
    Friend WithEvents SS_Influence10 As Label
    Friend WithEvents Update10 As Label
    Friend WithEvents Pop10 As Label
    Friend WithEvents SS_State10 As Label
    Friend WithEvents SB_StarSystems As VScrollBar
    Friend WithEvents SS_Influence9 As Label
    Friend WithEvents SS_Influence8 As Label
    Friend WithEvents SS_Influence7 As Label
    Friend WithEvents SS_Influence6 As Label
    Friend WithEvents SS_Influence5 As Label
    Friend WithEvents SS_Influence4 As Label
    Friend WithEvents SS_Influence3 As Label
    Friend WithEvents SS_Influence2 As Label
    Friend WithEvents SS_Influence1 As Label
    Friend WithEvents SRT_SS_Influence As Label
    Friend WithEvents Update9 As Label
    Friend WithEvents Update8 As Label
    Friend WithEvents Update7 As Label
    Friend WithEvents Update6 As Label
    Friend WithEvents Update5 As Label
    Friend WithEvents Update4 As Label
    Friend WithEvents Update3 As Label
    Friend WithEvents Update2 As Label
    Friend WithEvents Update1 As Label
    Friend WithEvents SRT_SS_Update As Label
    Friend WithEvents Pop9 As Label
    Friend WithEvents Pop8 As Label
End Class
