Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    Friend WithEvents POS_Import_Icon8 As PictureBox
    Friend WithEvents POS_Import_Icon7 As PictureBox
    Friend WithEvents POS_Import_Icon6 As PictureBox
    Friend WithEvents POS_Import_Icon5 As PictureBox
    Friend WithEvents POS_Import_Icon4 As PictureBox
    Friend WithEvents POS_Import_Icon3 As PictureBox
    Friend WithEvents POS_Import_Icon2 As PictureBox
    Friend WithEvents POS_Import_Icon1 As PictureBox
    Friend WithEvents Label18 As Label
    Friend WithEvents POS_Imports_TypeIcon As PictureBox
    Friend WithEvents POS_Imports_SRT_Stock As Label
    Friend WithEvents POS_Imports_SRT_Name As Label
    Friend WithEvents POS_Import_Stock10 As Label
    Friend WithEvents POS_Import_Stock9 As Label
    Friend WithEvents POS_Import_Stock8 As Label
    Friend WithEvents POS_Import_Stock7 As Label
    Friend WithEvents POS_Import_Stock6 As Label
    Friend WithEvents POS_Import_Stock5 As Label
    Friend WithEvents POS_Import_Stock4 As Label
    Friend WithEvents POS_Import_Stock3 As Label
    Friend WithEvents POS_Import_Stock2 As Label
    Friend WithEvents POS_Import_Stock1 As Label
    Friend WithEvents POS_Import_Balance10 As Label
    Friend WithEvents POS_Import_Price10 As Label
    Friend WithEvents POS_Import_Balance9 As Label
    Friend WithEvents POS_Import_Price9 As Label
    Friend WithEvents POS_Import_Balance8 As Label
    Friend WithEvents POS_Import_Price8 As Label
    Friend WithEvents POS_Import_Balance7 As Label
    Friend WithEvents POS_Import_Price7 As Label
    Friend WithEvents POS_Import_Balance6 As Label
    Friend WithEvents POS_Import_Price6 As Label
    Friend WithEvents POS_Import_Balance5 As Label
    Friend WithEvents POS_Import_Price5 As Label
End Class
