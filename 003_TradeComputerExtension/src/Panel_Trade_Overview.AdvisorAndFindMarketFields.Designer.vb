Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    Friend WithEvents TA_Price1 As Label
    Friend WithEvents TA_ScrollBar As VScrollBar
    Friend WithEvents TA_Name10 As Label
    Friend WithEvents TA_Name9 As Label
    Friend WithEvents TA_Name8 As Label
    Friend WithEvents TA_Name7 As Label
    Friend WithEvents TA_Name6 As Label
    Friend WithEvents TA_Name5 As Label
    Friend WithEvents TA_Name4 As Label
    Friend WithEvents TA_Name3 As Label
    Friend WithEvents TA_Name2 As Label
    Friend WithEvents TA_Name1 As Label
    Friend WithEvents TA_Back10 As Label
    Friend WithEvents TA_Back9 As Label
    Friend WithEvents TA_Back8 As Label
    Friend WithEvents TA_Back7 As Label
    Friend WithEvents TA_Back6 As Label
    Friend WithEvents TA_Back5 As Label
    Friend WithEvents TA_Back4 As Label
    Friend WithEvents TA_Back3 As Label
    Friend WithEvents TA_Back2 As Label
    Friend WithEvents TA_Back1 As Label
    Friend WithEvents TA_Highlight As Label
    Friend WithEvents FRM_FM As GroupBox
    Friend WithEvents FM_SRT_Distance As Label
    Friend WithEvents FM_SRT_Price As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents FM_SRT_Stock As Label
    Friend WithEvents FM_SRT_Name As Label
    Friend WithEvents FM_Stock9 As Label
    Friend WithEvents FM_Stock8 As Label
    Friend WithEvents FM_Stock7 As Label
    Friend WithEvents FM_Stock6 As Label
    Friend WithEvents FM_Stock5 As Label
    Friend WithEvents FM_Stock4 As Label
    Friend WithEvents FM_Stock3 As Label
End Class
