Partial Class Panel_Cargo
    Inherits System.Windows.Forms.Form

    Friend WithEvents Bar1 As Label
    Friend WithEvents Bar2 As Label
    Friend WithEvents Value1 As Label
    Friend WithEvents QTY1 As Label
    Friend WithEvents SRT_Com_Value As Label
    Friend WithEvents SRT_Com_Qty As Label
    Friend WithEvents Average1 As Label
    Friend WithEvents SB_Cargo As VScrollBar
    Friend WithEvents SRT_Com_Average As Label
    Friend WithEvents SRT_Com_Name As Label
    Friend WithEvents Good1 As Label
    Friend WithEvents Cargo_Highlight As Label
    Friend WithEvents FRM_Commodities As Panel
    Friend WithEvents BTN_Materials As Label
    Friend WithEvents BTN_Commodities As Label
    Friend WithEvents Panel_Info As Label
    Friend WithEvents Bar3 As Label
    Friend WithEvents BTN_Hide As PictureBox
    Friend WithEvents BTN_Control As PictureBox
    Friend WithEvents Cat1 As PictureBox
    Friend WithEvents QTY7 As Label
    Friend WithEvents Value7 As Label
    Friend WithEvents Cat7 As PictureBox
    Friend WithEvents Good7 As Label
    Friend WithEvents Average7 As Label
    Friend WithEvents QTY6 As Label
    Friend WithEvents Value6 As Label
    Friend WithEvents Cat6 As PictureBox
    Friend WithEvents Good6 As Label
    Friend WithEvents Average6 As Label
    Friend WithEvents QTY5 As Label
    Friend WithEvents Value5 As Label
    Friend WithEvents Cat5 As PictureBox
End Class
