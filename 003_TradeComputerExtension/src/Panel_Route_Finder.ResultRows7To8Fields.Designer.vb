Partial Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

    Friend WithEvents From_Profit8 As Label
    Friend WithEvents From_Star8 As Label
    Friend WithEvents To_Star8 As Label
    Friend WithEvents From_Good8 As Label
    Friend WithEvents To_Profit8 As Label
    Friend WithEvents Distance8 As Label
    Friend WithEvents To_Good8 As Label
    Friend WithEvents From_Market8 As Label
    Friend WithEvents To_Market8 As Label
    Friend WithEvents From_Planetary8 As PictureBox
    Friend WithEvents To_Planetary8 As PictureBox
    Friend WithEvents From_Icon8 As Label
    Friend WithEvents To_Icon8 As Label
    Friend WithEvents Back8 As Label
    Friend WithEvents Total7 As Label
    Friend WithEvents From_Profit7 As Label
    Friend WithEvents From_Star7 As Label
    Friend WithEvents To_Star7 As Label
    Friend WithEvents From_Good7 As Label
    Friend WithEvents To_Profit7 As Label
    Friend WithEvents Distance7 As Label
    Friend WithEvents To_Good7 As Label
    Friend WithEvents From_Market7 As Label
    Friend WithEvents To_Market7 As Label
    Friend WithEvents From_Planetary7 As PictureBox
    Friend WithEvents To_Planetary7 As PictureBox
    Friend WithEvents From_Icon7 As Label
    Friend WithEvents To_Icon7 As Label
    Friend WithEvents Back7 As Label
    Friend WithEvents Total6 As Label
End Class
