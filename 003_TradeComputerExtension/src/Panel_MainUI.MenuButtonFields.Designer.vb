Partial Class Panel_MainUI
    Inherits System.Windows.Forms.Form

    Friend WithEvents BTN_Command1 As PictureBox
    Friend WithEvents BTN_Command2 As PictureBox
    Friend WithEvents BTN_Command4 As PictureBox
    Friend WithEvents BTN_Command3 As PictureBox
    Friend WithEvents BTN_Command5 As PictureBox
    Friend WithEvents BTN_Trade As PictureBox
    Friend WithEvents BTN_Connect As PictureBox
    Friend WithEvents BTN_Command7 As PictureBox
    Friend WithEvents BTN_Command6 As PictureBox
    Friend WithEvents BTN_Command10 As PictureBox
    Friend WithEvents BTN_Command8 As PictureBox
    Friend WithEvents BTN_Command9 As PictureBox
    Friend WithEvents DISP_POS_State As Label
    Friend WithEvents BTN_Locked As Label
    Friend WithEvents BTN_ShipDestination_Mode As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents BTN_Options As Label
    Friend WithEvents BTN_Panel As Label
    Friend WithEvents BTN_Quit As Label
    Friend WithEvents BTN_DB_Locations As Label
    Friend WithEvents BTN_DB_Wares As Label
    Friend WithEvents BTN_DB_Stations As Label
    Friend WithEvents BTN_DB_Option2 As Label
    Friend WithEvents BTN_DB_Option1 As Label
    Friend WithEvents TXT_Standby As Label
    Friend WithEvents BTN_Planner As Label
    Friend WithEvents BTN_Finder As Label
    Friend WithEvents UI_ToolTip As ToolTip
    Friend WithEvents EDMC_cooldowntimer As Timer
    Friend WithEvents TXT_Connect_TimeOut As Label
    Friend WithEvents COM_Edit1_WD3 As Label
    Friend WithEvents COM_Edit2_WD3 As Label
    Friend WithEvents COM_Edit3_WD3 As Label
    Friend WithEvents COM_Edit4_WD3 As Label
    Friend WithEvents COM_Edit5_WD3 As Label
    Friend WithEvents COM_Edit6_WD3 As Label
End Class
