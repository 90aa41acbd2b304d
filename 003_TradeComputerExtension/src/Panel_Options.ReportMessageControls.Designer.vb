Partial Class Panel_Options
    Inherits System.Windows.Forms.Form

    Friend WithEvents OPT_ClockVisible As Label
    Friend WithEvents Label_ClockVisible As Label
    Friend WithEvents Label_SortBy As Label
    Friend WithEvents Label_ER_Message_Error As Label
    Friend WithEvents OPT_ER_Message_Error As Label
    Friend WithEvents Label_FreePlacement As Label
    Friend WithEvents OPT_FreePlacement As Label
    Friend WithEvents Label_ER_Message_Scan As Label
    Friend WithEvents OPT_ER_Message_Scan As Label
    Friend WithEvents Label_ER_Message_Progress As Label
    Friend WithEvents OPT_ER_Message_Progress As Label
    Friend WithEvents Label_ER_Message_Missions As Label
    Friend WithEvents OPT_ER_Message_Mission As Label
    Friend WithEvents Label_ER_Message_Died As Label
    Friend WithEvents OPT_ER_Message_Died As Label
    Friend WithEvents Label_ER_Message_Status As Label
    Friend WithEvents OPT_ER_Message_Status As Label
    Friend WithEvents Label_ER_Message_Warnings As Label
    Friend WithEvents OPT_ER_Message_Warnings As Label
    Friend WithEvents Label_ER_Message_Damage As Label
    Friend WithEvents OPT_ER_Message_Damage As Label
    Friend WithEvents Label_ER_Message_Crew As Label
    Friend WithEvents OPT_ER_Message_Crew As Label
    Friend WithEvents Label_ER_Message_Cargo As Label
    Friend WithEvents OPT_ER_Message_Cargo As Label
    Friend WithEvents Label_ER_Message_Rewards As Label
    Friend WithEvents OPT_ER_Message_Rewards As Label
    Friend WithEvents Label_ER_Message_Sell As Label
    Friend WithEvents OPT_ER_Message_Sell As Label
    Friend WithEvents Label_ER_Message_Buy As Label
    Friend WithEvents OPT_ER_Message_Buy As Label
    Friend WithEvents Label_ER_Message_Restock As Label
    Friend WithEvents OPT_ER_Message_Restock As Label
    Friend WithEvents Label_ER_Message_Bounty As Label
    Friend WithEvents OPT_ER_Message_Bounty As Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label_ER_Message_Shop As System.Windows.Forms.Label
    Friend WithEvents OPT_ER_Message_Shop As System.Windows.Forms.Label
    Friend WithEvents Label_SortByMinus As Label
    Friend WithEvents Label_SortByPlus As Label
    Friend WithEvents Value_SortBy As Label
    Friend WithEvents Label_Protocol As Label
    Friend WithEvents OPT_Protocol As Label
End Class
