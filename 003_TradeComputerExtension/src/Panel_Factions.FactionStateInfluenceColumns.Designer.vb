Partial Class Panel_Factions
    Inherits System.Windows.Forms.Form

    Friend WithEvents State3 As Label
    Friend WithEvents State4 As Label
    Friend WithEvents State5 As Label
    Friend WithEvents State6 As Label
    Friend WithEvents State7 As Label
    Friend WithEvents State8 As Label
    Friend WithEvents State9 As Label
    Friend WithEvents All1 As Label
    Friend WithEvents All2 As Label
    Friend WithEvents All3 As Label
    Friend WithEvents All4 As Label
    Friend WithEvents All5 As Label
    Friend WithEvents All6 As Label
    Friend WithEvents All7 As Label
    Friend WithEvents All8 As Label
    Friend WithEvents All9 As Label
    Friend WithEvents Influence1 As Label
    Friend WithEvents Influence2 As Label
    Friend WithEvents Influence3 As Label
    Friend WithEvents Influence4 As Label
    Friend WithEvents Influence5 As Label
    Friend WithEvents Influence6 As Label
    Friend WithEvents Influence7 As Label
    Friend WithEvents Influence8 As Label
End Class
