Partial Class Panel_Factions
    Inherits System.Windows.Forms.Form

    Friend WithEvents Pop7 As System.Windows.Forms.Label
    Friend WithEvents Pop6 As System.Windows.Forms.Label
    Friend WithEvents Pop5 As System.Windows.Forms.Label
    Friend WithEvents Pop4 As System.Windows.Forms.Label
    Friend WithEvents Pop3 As System.Windows.Forms.Label
    Friend WithEvents Pop2 As System.Windows.Forms.Label
    Friend WithEvents Pop1 As System.Windows.Forms.Label
    Friend WithEvents SRT_SS_Population As System.Windows.Forms.Label
    Friend WithEvents SS_State9 As System.Windows.Forms.Label
    Friend WithEvents SS_State8 As System.Windows.Forms.Label
    Friend WithEvents SS_State7 As System.Windows.Forms.Label
    Friend WithEvents SS_State6 As System.Windows.Forms.Label
    Friend WithEvents SS_State5 As System.Windows.Forms.Label
    Friend WithEvents SS_State4 As System.Windows.Forms.Label
    Friend WithEvents SS_State3 As System.Windows.Forms.Label
    Friend WithEvents SS_State2 As System.Windows.Forms.Label
    Friend WithEvents SS_State1 As System.Windows.Forms.Label
    Friend WithEvents SRT_SS_State As System.Windows.Forms.Label
    Friend WithEvents SRT_SS_Name As System.Windows.Forms.Label
    Friend WithEvents Star10 As System.Windows.Forms.Label
    Friend WithEvents Star9 As System.Windows.Forms.Label
    Friend WithEvents Star8 As System.Windows.Forms.Label
    Friend WithEvents Star7 As System.Windows.Forms.Label
    Friend WithEvents Star6 As System.Windows.Forms.Label
    Friend WithEvents Star5 As System.Windows.Forms.Label
    Friend WithEvents Star4 As System.Windows.Forms.Label
    Friend WithEvents Star3 As System.Windows.Forms.Label
    Friend WithEvents Star2 As System.Windows.Forms.Label
    Friend WithEvents Star1 As System.Windows.Forms.Label
    Friend WithEvents Systems_Row_Highlight As System.Windows.Forms.Label
    Friend WithEvents Options_Border As System.Windows.Forms.Label

End Class
