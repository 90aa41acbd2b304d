Partial Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

    Friend WithEvents From_Profit2 As Label
    Friend WithEvents From_Star2 As Label
    Friend WithEvents To_Star2 As Label
    Friend WithEvents From_Good2 As Label
    Friend WithEvents To_Profit2 As Label
    Friend WithEvents Distance2 As Label
    Friend WithEvents To_Good2 As Label
    Friend WithEvents From_Market2 As Label
    Friend WithEvents To_Market2 As Label
    Friend WithEvents From_Planetary2 As PictureBox
    Friend WithEvents To_Planetary2 As PictureBox
    Friend WithEvents From_Icon2 As Label
    Friend WithEvents To_Icon2 As Label
    Friend WithEvents Back2 As Label
    Friend WithEvents From_Star1 As Label
    Friend WithEvents To_Star1 As Label
    Friend WithEvents Sort_Dir_Icon As Label
    Friend WithEvents Sort_LS As Label
    Friend WithEvents From_LS8 As Label
    Friend WithEvents To_LS8 As Label
    Friend WithEvents From_LS7 As Label
    Friend WithEvents To_LS7 As Label
    Friend WithEvents From_LS6 As Label
    Friend WithEvents To_LS6 As Label
    Friend WithEvents From_LS5 As Label
    Friend WithEvents To_LS5 As Label
    Friend WithEvents From_LS4 As Label
    Friend WithEvents To_LS4 As Label
    Friend WithEvents From_LS3 As Label
    Friend WithEvents To_LS3 As Label
    Friend WithEvents From_LS2 As Label
End Class
