Partial Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

    Friend WithEvents From_Profit6 As Label
    Friend WithEvents From_Star6 As Label
    Friend WithEvents To_Star6 As Label
    Friend WithEvents From_Good6 As Label
    Friend WithEvents To_Profit6 As Label
    Friend WithEvents Distance6 As Label
    Friend WithEvents To_Good6 As Label
    Friend WithEvents From_Market6 As Label
    Friend WithEvents To_Market6 As Label
    Friend WithEvents From_Planetary6 As PictureBox
    Friend WithEvents To_Planetary6 As PictureBox
    Friend WithEvents From_Icon6 As Label
    Friend WithEvents To_Icon6 As Label
    Friend WithEvents Back6 As Label
    Friend WithEvents Total5 As Label
    Friend WithEvents From_Profit5 As Label
    Friend WithEvents From_Star5 As Label
    Friend WithEvents To_Star5 As Label
    Friend WithEvents From_Good5 As Label
    Friend WithEvents To_Profit5 As Label
    Friend WithEvents Distance5 As Label
    Friend WithEvents To_Good5 As Label
    Friend WithEvents From_Market5 As Label
    Friend WithEvents To_Market5 As Label
    Friend WithEvents From_Planetary5 As PictureBox
    Friend WithEvents To_Planetary5 As PictureBox
    Friend WithEvents From_Icon5 As Label
    Friend WithEvents To_Icon5 As Label
    Friend WithEvents Back5 As Label
    Friend WithEvents Total4 As Label
End Class
