Partial Class Panel_Factions
    Inherits System.Windows.Forms.Form

    Friend WithEvents TB_Data As TextBox
    Friend WithEvents BTN_Notes As Label
    Friend WithEvents SS_LB_Data As ListBox
    Friend WithEvents Info1 As PictureBox
    Friend WithEvents BTN_History As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents BTN_Current As Label
    Friend WithEvents BTN_AllFactions As Label
    Friend WithEvents Faction_Row_Highlight As Label
    Friend WithEvents Faction1 As Label
    Friend WithEvents Faction2 As Label
    Friend WithEvents Faction3 As Label
    Friend WithEvents Faction4 As Label
    Friend WithEvents Faction5 As Label
    Friend WithEvents Faction6 As Label
    Friend WithEvents Faction7 As Label
    Friend WithEvents Faction8 As Label
    Friend WithEvents Faction9 As Label
    Friend WithEvents Faction10 As Label
    Friend WithEvents SRT_Fac_Name As Label
    Friend WithEvents SRT_Fac_Gov As Label
    Friend WithEvents SRT_Fac_State As Label
    Friend WithEvents SRT_Fac_Allegiance As Label
    Friend WithEvents SRT_Fac_Influence As Label
    Friend WithEvents SB_Factions As VScrollBar
    Friend WithEvents TR_Select1 As Label
    Friend WithEvents TR_Select2 As Label
    Friend WithEvents TR_Select3 As Label
    Friend WithEvents TR_Select4 As Label
    Friend WithEvents TR_Select5 As Label
End Class
