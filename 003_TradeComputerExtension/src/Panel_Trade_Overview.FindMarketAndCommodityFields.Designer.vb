Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    Friend WithEvents FM_Name2 As Label
    Friend WithEvents FM_Name1 As Label
    Friend WithEvents FM_Back9 As Label
    Friend WithEvents FM_Back8 As Label
    Friend WithEvents FM_Back7 As Label
    Friend WithEvents FM_Back6 As Label
    Friend WithEvents FM_Back5 As Label
    Friend WithEvents FM_Back4 As Label
    Friend WithEvents FM_Back3 As Label
    Friend WithEvents FM_Back2 As Label
    Friend WithEvents FM_Back1 As Label
    Friend WithEvents FM_Highlight As Label
    Friend WithEvents LB_Data As ListBox
    Friend WithEvents BTN_SelectItem As Label
    Friend WithEvents TXT_Advisor_Direction As Label
    Friend WithEvents BTN_FM_Shopping As PictureBox
    Friend WithEvents POS_PIC_Service9 As PictureBox
    Friend WithEvents POS_PIC_Service8 As PictureBox
    Friend WithEvents DES_PIC_Service9 As PictureBox
    Friend WithEvents DES_PIC_Service8 As PictureBox
    Friend WithEvents POS_Pic_Illegal As PictureBox
    Friend WithEvents DES_Pic_Illegal As PictureBox
    Friend WithEvents FM_SRT_Age As Label
    Friend WithEvents FM_Age9 As Label
    Friend WithEvents FM_Age8 As Label
    Friend WithEvents FM_Age7 As Label
    Friend WithEvents FM_Age6 As Label
    Friend WithEvents FM_Age5 As Label
    Friend WithEvents FM_Age4 As Label
    Friend WithEvents FM_Age3 As Label
    Friend WithEvents FM_Age2 As Label
    Friend WithEvents FM_Age1 As Label
    Friend WithEvents BTN_FindCommodity As Label
    Friend WithEvents FRM_FC As GroupBox
    Friend WithEvents FC_SRT_Age As Label
    Friend WithEvents FC_Age9 As Label
    Friend WithEvents FC_Age8 As Label
    Friend WithEvents FC_Age7 As Label
    Friend WithEvents FC_Age6 As Label
    Friend WithEvents FC_Age5 As Label
    Friend WithEvents FC_Age4 As Label
End Class
