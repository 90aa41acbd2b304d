Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents SL_Security3 As Label
    Friend WithEvents SL_Security2 As Label
    Friend WithEvents SL_Security1 As Label
    Friend WithEvents SL_SRT_Security As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents SL_SRT_Planetary As Label
    Friend WithEvents SL_SRT_Distance As Label
    Friend WithEvents SL_SRT_Visits As Label
    Friend WithEvents SL_SRT_System As Label
    Friend WithEvents SL_SRT_DStar As Label
    Friend WithEvents SL_SRT_Type As Label
    Friend WithEvents SL_SRT_Name As Label
    Friend WithEvents BTN_FilterLocations As PictureBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Clear_SLF_PlanetName_WD0 As Label
    Friend WithEvents Value_SLF_PlanetName As Label
    Friend WithEvents TXT_SLF_PlanetName As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents TXT_SLF_SpaceOnly As Label
    Friend WithEvents CBX_SLF_SpaceOnly As Label
    Friend WithEvents SSD_Service1 As PictureBox
    Friend WithEvents SSD_Service3 As PictureBox
    Friend WithEvents SSD_Service6 As PictureBox
    Friend WithEvents SSD_TXT_LOC_Row6 As Label
    Friend WithEvents SSD_Service5 As PictureBox
    Friend WithEvents SSD_Service4 As PictureBox
    Friend WithEvents SSD_Service2 As PictureBox
    Friend WithEvents SSD_Service7 As PictureBox
    Friend WithEvents MDD_Service8 As PictureBox
    Friend WithEvents MDD_Service9 As PictureBox
    Friend WithEvents TXT_SSF_HasRegistered As Label
    Friend WithEvents CBX_SSF_HasRegistered As Label
    Friend WithEvents MDD_Pic_Illegal As PictureBox
    Friend WithEvents RGD_VAL_Mapped As Label
    Friend WithEvents RGD_TXT_Mapped As Label
End Class
