Partial Class Panel_Shopping
    Inherits System.Windows.Forms.Form

    Friend WithEvents SHOP_Type3 As Label
    Friend WithEvents SHOP_Icon3 As PictureBox
    Friend WithEvents LOC_Location3 As Label
    Friend WithEvents SHOP_Name3 As Label
    Friend WithEvents LOC_Icon2 As PictureBox
    Friend WithEvents SHOP_Count2 As Label
    Friend WithEvents LOC_DistanceLS2 As Label
    Friend WithEvents LOC_DistanceLY2 As Label
    Friend WithEvents LOC_Price2 As Label
    Friend WithEvents SHOP_Price2 As Label
    Friend WithEvents SHOP_Type2 As Label
    Friend WithEvents SHOP_Icon2 As PictureBox
    Friend WithEvents LOC_Location2 As Label
    Friend WithEvents SHOP_Name2 As Label
    Friend WithEvents LOC_Icon1 As PictureBox
    Friend WithEvents SHOP_Count1 As Label
    Friend WithEvents LOC_DistanceLS1 As Label
    Friend WithEvents LOC_Price1 As Label
    Friend WithEvents SRT_Distance As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents SRT_Price As Label
    Friend WithEvents SRT_Location As Label
    Friend WithEvents SRT_Type As Label
    Friend WithEvents SRT_Name As Label
    Friend WithEvents LOC_Location1 As Label
    Friend WithEvents FRM_Locations As Panel
    Friend WithEvents Label118 As Label
    Friend WithEvents SLOC_Icon9 As PictureBox
    Friend WithEvents SRT_LocDistance As Label
    Friend WithEvents SLOC_DistanceLS9 As Label
End Class
