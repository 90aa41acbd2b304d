Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents SSD_Value_Scoopable As Label
    Friend WithEvents SSD_TXT_Scoopable As Label
    Friend WithEvents SSD_Value_Visits As Label
    Friend WithEvents SSD_TXT_NoVisits As Label
    Friend WithEvents SSD_Value_SOK As Label
    Friend WithEvents SSD_TXT_SOK As Label
    Friend WithEvents SSD_Value_StarClass As Label
    Friend WithEvents SSD_TXT_StarClass As Label
    Friend WithEvents SSD_BTN_InnerLocs As Label
    Friend WithEvents SSD_BTN_SetDestination As PictureBox
    Friend WithEvents SSD_BTN_SetRegionCenter As PictureBox
    Friend WithEvents SSD_BTN_SetBookmark As PictureBox
    Friend WithEvents SSD_PIC_Loc9 As PictureBox
    Friend WithEvents SSD_PIC_Loc8 As PictureBox
    Friend WithEvents SSD_Value_Loc9 As Label
    Friend WithEvents SSD_Value_Loc8 As Label
    Friend WithEvents SSD_PIC_Allegiance As PictureBox
    Friend WithEvents SSD_BTN_DeleteUnregistered As Label
    Friend WithEvents SSD_Value_LS9 As Label
    Friend WithEvents SSD_Value_LS8 As Label
    Friend WithEvents SSD_Value_LS7 As Label
    Friend WithEvents SSD_Value_LS6 As Label
    Friend WithEvents SSD_Value_LS5 As Label
    Friend WithEvents SSD_Value_LS4 As Label
    Friend WithEvents SSD_Value_LS3 As Label
    Friend WithEvents SSD_Value_LS2 As Label
    Friend WithEvents SSD_Value_LS1 As Label
    Friend WithEvents SSD_LB_Data As ListBox
    Friend WithEvents MDD_BTN_SetBookmark As PictureBox
    Friend WithEvents MDD_BTN_SetDestination As PictureBox
    Friend WithEvents SLD_System As Label
    Friend WithEvents SLD_Location As Label
    Friend WithEvents SLD_TXT_System As Label
    Friend WithEvents SLD_TXT_Name As Label
    Friend WithEvents SLD_TXT_Stored As Label
    Friend WithEvents SLD_TXT_Visits As Label
    Friend WithEvents SLD_TXT_Distance As Label
End Class
