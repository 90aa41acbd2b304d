Partial Class Panel_Shopping
    Inherits System.Windows.Forms.Form

    Friend WithEvents BTN_Control As Label
    Friend WithEvents Panel_info As Label
    Friend WithEvents BTN_Hide As Label
    Friend WithEvents Shopping_Border As Label
    Friend WithEvents FRM_Shopping As Panel
    Friend WithEvents BTN_AddShipType As Label
    Friend WithEvents BTN_AddElement As Label
    Friend WithEvents BTN_AddOutfitting As Label
    Friend WithEvents BTN_AddCommodity As Label
    Friend WithEvents MainLine As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents SubLine As Label
    Friend WithEvents BTN_Sub3 As Label
    Friend WithEvents BTN_Sub4 As Label
    Friend WithEvents BTN_Sub2 As Label
    Friend WithEvents BTN_Sub1 As Label
    Friend WithEvents LOC_DistanceLY1 As Label
    Friend WithEvents SHOP_Price1 As Label
    Friend WithEvents SHOP_Type1 As Label
    Friend WithEvents SHOP_Name1 As Label
    Friend WithEvents SHOP_Icon1 As PictureBox
    Friend WithEvents SB_Shopping As VScrollBar
    Friend WithEvents LOC_Icon9 As PictureBox
    Friend WithEvents SHOP_Count9 As Label
    Friend WithEvents LOC_DistanceLS9 As Label
    Friend WithEvents LOC_DistanceLY9 As Label
    Friend WithEvents LOC_Price9 As Label
    Friend WithEvents SHOP_Price9 As Label
    Friend WithEvents SHOP_Type9 As Label
    Friend WithEvents SHOP_Icon9 As PictureBox
    Friend WithEvents LOC_Location9 As Label
    Friend WithEvents SHOP_Name9 As Label
End Class
