Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents SE_Markets3 As Label
    Friend WithEvents SE_Markets2 As Label
    Friend WithEvents SE_Markets1 As Label
    Friend WithEvents TXT_FMarkets As Label
    Friend WithEvents WaitForBuyGoodsCalc As PictureBox
    Friend WithEvents Info_SystemSecurity As PictureBox
    Friend WithEvents TF_Security_Medium As Label
    Friend WithEvents TXT_Security_Medium As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents TXT_Filter_SystemSecurity As Label
    Friend WithEvents TF_Security_Low As Label
    Friend WithEvents TXT_Security_Low As Label
    Friend WithEvents TF_Security_Anarchy As Label
    Friend WithEvents TXT_Security_Anarchy As Label
    Friend WithEvents Info_Cargo As PictureBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Value_Cargo As Label
    Friend WithEvents TXT_Cargo As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents LV_Names As ListBox
    Friend WithEvents SE_Profit7 As Label
    Friend WithEvents SE_Markets7 As Label
    Friend WithEvents SE_Avg7 As Label
    Friend WithEvents SE_Select7 As Label
    Friend WithEvents SE_Stock7 As Label
    Friend WithEvents SE_Balance7 As Label
    Friend WithEvents SE_Price7 As Label
    Friend WithEvents SE_Back7 As Label
    Friend WithEvents SI_Avg7 As Label
    Friend WithEvents SI_Stock7 As Label
    Friend WithEvents SI_Balance7 As Label
    Friend WithEvents SI_Price7 As Label
    Friend WithEvents SI_Select7 As Label
    Friend WithEvents SI_Back7 As Label
    Friend WithEvents WaitForSellGoodsCalc As PictureBox
    Friend WithEvents Sort_Profit_Icon As Label
    Friend WithEvents TS_Profit10 As Label
    Friend WithEvents TS_Profit9 As Label
    Friend WithEvents Sort_Profit As Label
    Friend WithEvents TS_Profit8 As Label
    Friend WithEvents TS_Profit1 As Label
End Class
