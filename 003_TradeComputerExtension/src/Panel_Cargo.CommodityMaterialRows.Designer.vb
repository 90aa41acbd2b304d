Partial Class Panel_Cargo
    Inherits System.Windows.Forms.Form

    Friend WithEvents Good5 As Label
    Friend WithEvents Average5 As Label
    Friend WithEvents QTY4 As Label
    Friend WithEvents Value4 As Label
    Friend WithEvents Cat4 As PictureBox
    Friend WithEvents Good4 As Label
    Friend WithEvents Average4 As Label
    Friend WithEvents QTY3 As Label
    Friend WithEvents Value3 As Label
    Friend WithEvents Cat3 As PictureBox
    Friend WithEvents Good3 As Label
    Friend WithEvents Average3 As Label
    Friend WithEvents QTY2 As Label
    Friend WithEvents Value2 As Label
    Friend WithEvents Cat2 As PictureBox
    Friend WithEvents Good2 As Label
    Friend WithEvents Average2 As Label
    Friend WithEvents BTN_Cargo As Label
    Friend WithEvents Panel_ToolTip As ToolTip
    Friend WithEvents FRM_Materials As Panel
    Friend WithEvents MaterialQTY7 As Label
    Friend WithEvents Rarity7 As Label
    Friend WithEvents PIC_Rarity7 As PictureBox
    Friend WithEvents MatType7 As Label
    Friend WithEvents MaterialQTY6 As Label
    Friend WithEvents Rarity6 As Label
    Friend WithEvents PIC_Rarity6 As PictureBox
    Friend WithEvents MatType6 As Label
    Friend WithEvents MaterialQTY5 As Label
    Friend WithEvents Rarity5 As Label
    Friend WithEvents PIC_Rarity5 As PictureBox
    Friend WithEvents MatType5 As Label
End Class
