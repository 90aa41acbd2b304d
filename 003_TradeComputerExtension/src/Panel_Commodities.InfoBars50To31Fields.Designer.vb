Partial Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    Friend WithEvents BTN_Control As Label
    Friend WithEvents BTN_Hide As Label
    Friend WithEvents Panel_Info As Label
    Friend WithEvents Commodities_Background As Label
    Friend WithEvents FRM_Info As Panel
    Friend WithEvents Label33 As Label
    Friend WithEvents PIC_Station As PictureBox
    Friend WithEvents IMG_Category As PictureBox
    Friend WithEvents Value_Stock As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Value_Average As Label
    Friend WithEvents TXT_Average2 As Label
    Friend WithEvents TXT_Stock2 As Label
    Friend WithEvents Value_Buy As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TXT_Category As Label
    Friend WithEvents Value_Sell As Label
    Friend WithEvents TXT_SellToMarket As Label
    Friend WithEvents TXT_MinValue As Label
    Friend WithEvents Bar50 As Label
    Friend WithEvents Bar49 As Label
    Friend WithEvents Bar48 As Label
    Friend WithEvents Bar47 As Label
    Friend WithEvents Bar46 As Label
    Friend WithEvents Bar45 As Label
    Friend WithEvents Bar44 As Label
    Friend WithEvents Bar43 As Label
    Friend WithEvents Bar42 As Label
    Friend WithEvents Bar41 As Label
    Friend WithEvents Bar40 As Label
    Friend WithEvents Bar39 As Label
    Friend WithEvents Bar38 As Label
    Friend WithEvents Bar37 As Label
    Friend WithEvents Bar36 As Label
    Friend WithEvents Bar35 As Label
    Friend WithEvents Bar34 As Label
    Friend WithEvents Bar33 As Label
    Friend WithEvents Bar32 As Label
    Friend WithEvents Bar31 As Label
End Class
