Partial Class Panel_Shopping
    Inherits System.Windows.Forms.Form

    Friend WithEvents LOC_Icon8 As PictureBox
    Friend WithEvents SHOP_Count8 As Label
    Friend WithEvents LOC_DistanceLS8 As Label
    Friend WithEvents LOC_DistanceLY8 As Label
    Friend WithEvents LOC_Price8 As Label
    Friend WithEvents SHOP_Price8 As Label
    Friend WithEvents SHOP_Type8 As Label
    Friend WithEvents SHOP_Icon8 As PictureBox
    Friend WithEvents LOC_Location8 As Label
    Friend WithEvents SHOP_Name8 As Label
    Friend WithEvents LOC_Icon7 As PictureBox
    Friend WithEvents SHOP_Count7 As Label
    Friend WithEvents LOC_DistanceLS7 As Label
    Friend WithEvents LOC_DistanceLY7 As Label
    Friend WithEvents LOC_Price7 As Label
    Friend WithEvents SHOP_Price7 As Label
    Friend WithEvents SHOP_Type7 As Label
    Friend WithEvents SHOP_Icon7 As PictureBox
    Friend WithEvents LOC_Location7 As Label
    Friend WithEvents SHOP_Name7 As Label
    Friend WithEvents LOC_Icon6 As PictureBox
    Friend WithEvents SHOP_Count6 As Label
    Friend WithEvents LOC_DistanceLS6 As Label
    Friend WithEvents LOC_DistanceLY6 As Label
    Friend WithEvents LOC_Price6 As Label
    Friend WithEvents SHOP_Price6 As Label
    Friend WithEvents SHOP_Type6 As Label
    Friend WithEvents SHOP_Icon6 As PictureBox

End Class
