Partial Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

    Friend WithEvents From_Profit4 As Label
    Friend WithEvents From_Star4 As Label
    Friend WithEvents To_Star4 As Label
    Friend WithEvents From_Good4 As Label
    Friend WithEvents To_Profit4 As Label
    Friend WithEvents Distance4 As Label
    Friend WithEvents To_Good4 As Label
    Friend WithEvents From_Market4 As Label
    Friend WithEvents To_Market4 As Label
    Friend WithEvents From_Planetary4 As PictureBox
    Friend WithEvents To_Planetary4 As PictureBox
    Friend WithEvents From_Icon4 As Label
    Friend WithEvents To_Icon4 As Label
    Friend WithEvents Back4 As Label
    Friend WithEvents Total3 As Label
    Friend WithEvents From_Profit3 As Label
    Friend WithEvents From_Star3 As Label
    Friend WithEvents To_Star3 As Label
    Friend WithEvents From_Good3 As Label
    Friend WithEvents To_Profit3 As Label
    Friend WithEvents Distance3 As Label
    Friend WithEvents To_Good3 As Label
    Friend WithEvents From_Market3 As Label
    Friend WithEvents To_Market3 As Label
    Friend WithEvents From_Planetary3 As PictureBox
    Friend WithEvents To_Planetary3 As PictureBox
    Friend WithEvents From_Icon3 As Label
    Friend WithEvents To_Icon3 As Label
    Friend WithEvents Back3 As Label
    Friend WithEvents Total2 As Label
End Class
