Partial Class Panel_Classic
    Inherits System.Windows.Forms.Form

    Friend WithEvents BTN_Control As Label
    Friend WithEvents TXT_Route As Label
    Friend WithEvents BTN_ShipDestination_Mode As Label
    Friend WithEvents BTN_Scan As Label
    Friend WithEvents BTN_View As Label
    Friend WithEvents BTN_Quit As Label
    Friend WithEvents BTN_Options As Label
    Friend WithEvents BTN_DB_Wares As Label
    Friend WithEvents BTN_DB_Stations As Label
    Friend WithEvents BTN_Cartography As Label
    Friend WithEvents POS_State As Label
    Friend WithEvents BTN_Navigation As Label
    Friend WithEvents BTN_Trade As Label
    Friend WithEvents BTN_Planner As Label
    Friend WithEvents BTN_Finder As Label
    Friend WithEvents BTN_Commodities As Label
    Friend WithEvents BTN_Database As Label
    Friend WithEvents BTN_Personal As Label
    Friend WithEvents BTN_Panel As Label
    Friend WithEvents BTN_EDMC As Label
    Friend WithEvents EDMC_cooldowntimer As Timer
    Friend WithEvents BTN_Routes As Label
    Friend WithEvents UI_ToolTip As ToolTip
    Friend WithEvents BTN_DB_Locations As Label
    Friend WithEvents BTN_DB_Option1 As Label
    Friend WithEvents BTN_DB_Option2 As Label
    Friend WithEvents TXT_Standby As Label
    Friend WithEvents Blinking As Timer
    Friend WithEvents BTN_Notes As Label
    Friend WithEvents BTN_Factions As Label
    Friend WithEvents BTN_Missions As Label
    Friend WithEvents POS_TopLine As Label
    Friend WithEvents POS_BottomLine As Label
    Friend WithEvents DES_TopLine As Label
    Friend WithEvents DES_BottomLine As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
End Class
