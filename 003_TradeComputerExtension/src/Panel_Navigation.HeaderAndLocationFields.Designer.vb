Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel_Info As System.Windows.Forms.Label
    Friend WithEvents Options_Border As System.Windows.Forms.Label
    Friend WithEvents TXT_DisplayMode As System.Windows.Forms.Label
    Friend WithEvents BTN_MarketPlaces As System.Windows.Forms.Label
    Friend WithEvents BTN_StarSystems As System.Windows.Forms.Label
    Friend WithEvents BTN_Locations As System.Windows.Forms.Label
    Friend WithEvents SSD_BTN_SSNSave As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TXT_Listing As System.Windows.Forms.Label
    Friend WithEvents BTN_Hide As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TXT_Summary As System.Windows.Forms.Label
    Friend WithEvents FRM_SSD_Location As System.Windows.Forms.GroupBox
    Friend WithEvents SSD_LOC_Faction As System.Windows.Forms.PictureBox
    Friend WithEvents SSD_Head_Loc_Details As System.Windows.Forms.Label
    Friend WithEvents SSD_Notebox As System.Windows.Forms.TextBox
    Friend WithEvents SSD_Location_close As System.Windows.Forms.Label
    Friend WithEvents TXT_Counter As System.Windows.Forms.Label
    Friend WithEvents BTN_Log As System.Windows.Forms.Label
    Friend WithEvents FRM_SSD_Notes As System.Windows.Forms.GroupBox
    Friend WithEvents SSD_Head_Notes As System.Windows.Forms.Label
    Friend WithEvents SSD_BTN_LNSave As System.Windows.Forms.Label
    Friend WithEvents SSD_Head_Loc_Notes As System.Windows.Forms.Label
    Friend WithEvents SSD_LOC_Value_Row5 As System.Windows.Forms.Label
    Friend WithEvents SSD_LOC_Notes As System.Windows.Forms.TextBox
    Friend WithEvents SSD_TXT_LOC_Row5 As System.Windows.Forms.Label
    Friend WithEvents SSD_LOC_Value_Row4 As System.Windows.Forms.Label
    Friend WithEvents SSD_TXT_LOC_Row4 As System.Windows.Forms.Label
    Friend WithEvents SSD_LOC_Value_Row3 As System.Windows.Forms.Label
    Friend WithEvents SSD_TXT_LOC_Row3 As System.Windows.Forms.Label
    Friend WithEvents SSD_LOC_Value_Row2 As System.Windows.Forms.Label
    Friend WithEvents SSD_TXT_LOC_Row2 As System.Windows.Forms.Label
    Friend WithEvents SSD_LOC_Value_Row1 As System.Windows.Forms.Label
    Friend WithEvents SSD_TXT_LOC_Row1 As System.Windows.Forms.Label
    Friend WithEvents FRM_Markets As System.Windows.Forms.GroupBox
    Friend WithEvents MD_Profit10 As System.Windows.Forms.Label
    Friend WithEvents MD_Profit9 As System.Windows.Forms.Label
    Friend WithEvents MD_Profit8 As System.Windows.Forms.Label
    Friend WithEvents MD_Profit7 As System.Windows.Forms.Label
    Friend WithEvents MD_Profit6 As System.Windows.Forms.Label
    Friend WithEvents MD_Profit5 As System.Windows.Forms.Label
    Friend WithEvents MD_Profit4 As System.Windows.Forms.Label
    Friend WithEvents MD_Profit3 As System.Windows.Forms.Label
End Class
