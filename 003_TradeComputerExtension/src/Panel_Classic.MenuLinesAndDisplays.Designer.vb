Partial Class Panel_Classic
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Menu_Control_BotLine As Label
    Friend WithEvents Menu_Control_Topline As Label
    Friend WithEvents Menu_Database_TopLine As Label
    Friend WithEvents Menu_Database_BotLine As Label
    Friend WithEvents Menu_POS_BotLine As Label
    Friend WithEvents Menu_POS_TopLine As Label
    Friend WithEvents BTN_Missions_BotLine As Label
    Friend WithEvents BTN_Missions_TopLine As Label
    Friend WithEvents BTN_EDMC_BotLine As Label
    Friend WithEvents BTN_EDMC_TopLine As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Menu_Commodities_TopLine As Label
    Friend WithEvents Menu_Commodities_BotLine As Label
    Friend WithEvents Menu_Routes_BotLine As Label
    Friend WithEvents Menu_Routes_TopLine As Label
    Friend WithEvents Blender1 As PictureBox
    Friend WithEvents Blender2 As PictureBox
    Friend WithEvents Blender3 As PictureBox
    Friend WithEvents BTN_Shopping As Label
    Friend WithEvents TXT_Time As Label
    Friend WithEvents POS_Note As Label
    Friend WithEvents HUD_Large As PictureBox
    Friend WithEvents HUD_Medium As PictureBox
    Friend WithEvents HUD_Small As PictureBox
    Friend WithEvents TXT_Date As Label
    Friend WithEvents DES_Note As Label
    Friend WithEvents Panel_PositionDisplay As PictureBox
    Friend WithEvents Panel_DestinationDisplay As PictureBox
    Friend WithEvents POS_Warning As Label
    Friend WithEvents POS_ClipStation As PictureBox
    Friend WithEvents POS_ClipSystem As PictureBox
    Friend WithEvents DES_ClipStation As PictureBox
    Friend WithEvents DES_ClipSystem As PictureBox
    Friend WithEvents TXT_Fuel As Label
    Friend WithEvents PIC_Fuel As PictureBox
End Class
