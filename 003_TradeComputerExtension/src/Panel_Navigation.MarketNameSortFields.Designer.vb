Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents MD_Name10 As Label
    Friend WithEvents MD_Name9 As Label
    Friend WithEvents MD_Name8 As Label
    Friend WithEvents MD_Name7 As Label
    Friend WithEvents MD_Name6 As Label
    Friend WithEvents MD_Name5 As Label
    Friend WithEvents MD_Name4 As Label
    Friend WithEvents MD_Name3 As Label
    Friend WithEvents MD_Name2 As Label
    Friend WithEvents MD_Name1 As Label
    Friend WithEvents MD_ICO11 As PictureBox
    Friend WithEvents MD_ICO10 As PictureBox
    Friend WithEvents MD_ICO9 As PictureBox
    Friend WithEvents MD_ICO8 As PictureBox
    Friend WithEvents MD_ICO7 As PictureBox
    Friend WithEvents MD_ICO6 As PictureBox
    Friend WithEvents MD_ICO5 As PictureBox
    Friend WithEvents MD_ICO4 As PictureBox
    Friend WithEvents MD_ICO3 As PictureBox
    Friend WithEvents MD_ICO2 As PictureBox
    Friend WithEvents MD_ICO1 As PictureBox
    Friend WithEvents Label22 As Label
    Friend WithEvents MD_PIC_Allegiance As PictureBox
    Friend WithEvents SRT_MD_Age As Label
    Friend WithEvents SRT_MD_Discount As Label
    Friend WithEvents SRT_MD_Profit As Label
    Friend WithEvents SRT_MD_DistanceLY As Label
    Friend WithEvents SRT_MD_Visits As Label
    Friend WithEvents SRT_MD_Economy As Label
    Friend WithEvents SRT_MD_DistanceLS As Label
    Friend WithEvents SRT_MD_Type As Label
    Friend WithEvents SRT_MD_StationName As Label
    Friend WithEvents MD_Discount10 As Label
    Friend WithEvents MD_Discount9 As Label
    Friend WithEvents MD_Discount8 As Label
    Friend WithEvents MD_Discount7 As Label
    Friend WithEvents MD_Discount6 As Label
End Class
