Partial Class Panel_Shopping
    Inherits System.Windows.Forms.Form

    Friend WithEvents LOC_Location6 As Label
    Friend WithEvents SHOP_Name6 As Label
    Friend WithEvents LOC_Icon5 As PictureBox
    Friend WithEvents SHOP_Count5 As Label
    Friend WithEvents LOC_DistanceLS5 As Label
    Friend WithEvents LOC_DistanceLY5 As Label
    Friend WithEvents LOC_Price5 As Label
    Friend WithEvents SHOP_Price5 As Label
    Friend WithEvents SHOP_Type5 As Label
    Friend WithEvents SHOP_Icon5 As PictureBox
    Friend WithEvents LOC_Location5 As Label
    Friend WithEvents SHOP_Name5 As Label
    Friend WithEvents LOC_Icon4 As PictureBox
    Friend WithEvents SHOP_Count4 As Label
    Friend WithEvents LOC_DistanceLS4 As Label
    Friend WithEvents LOC_DistanceLY4 As Label
    Friend WithEvents LOC_Price4 As Label
    Friend WithEvents SHOP_Price4 As Label
    Friend WithEvents SHOP_Type4 As Label
    Friend WithEvents SHOP_Icon4 As PictureBox
    Friend WithEvents LOC_Location4 As Label
    Friend WithEvents SHOP_Name4 As Label
    Friend WithEvents LOC_Icon3 As PictureBox
    Friend WithEvents SHOP_Count3 As Label
    Friend WithEvents LOC_DistanceLS3 As Label
    Friend WithEvents LOC_DistanceLY3 As Label
    Friend WithEvents LOC_Price3 As Label
    Friend WithEvents SHOP_Price3 As Label
End Class
