Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    Friend WithEvents POS_Import_Balance4 As Label
    Friend WithEvents POS_Import_Price4 As Label
    Friend WithEvents POS_Import_Balance3 As Label
    Friend WithEvents POS_Import_Price3 As Label
    Friend WithEvents POS_Import_Balance2 As Label
    Friend WithEvents POS_Import_Price2 As Label
    Friend WithEvents POS_Import_Balance1 As Label
    Friend WithEvents POS_Import_Price1 As Label
    Friend WithEvents POS_SB_Import As VScrollBar
    Friend WithEvents POS_Import_Name10 As Label
    Friend WithEvents POS_Import_Name9 As Label
    Friend WithEvents POS_Import_Name8 As Label
    Friend WithEvents POS_Import_Name7 As Label
    Friend WithEvents POS_Import_Name6 As Label
    Friend WithEvents POS_Import_Name5 As Label
    Friend WithEvents POS_Import_Name4 As Label
    Friend WithEvents POS_Import_Name3 As Label
    Friend WithEvents POS_Import_Name2 As Label
    Friend WithEvents POS_Import_Name1 As Label
    Friend WithEvents POS_Import_Back10 As Label
    Friend WithEvents POS_Import_Back9 As Label
    Friend WithEvents POS_Import_Back8 As Label
    Friend WithEvents POS_Import_Back7 As Label
    Friend WithEvents POS_Import_Back6 As Label
    Friend WithEvents POS_Import_Back5 As Label
    Friend WithEvents POS_Import_Back4 As Label
    Friend WithEvents POS_Import_Back3 As Label
    Friend WithEvents POS_Import_Back2 As Label
    Friend WithEvents POS_Import_Back1 As Label
    Friend WithEvents POS_Imports_Highlight As Label
    Friend WithEvents FRM_DES_Imports As GroupBox
    Friend WithEvents DES_Imports_SRT_Balance As Label
    Friend WithEvents DES_Imports_SRT_Price As Label
    Friend WithEvents DES_Import_Icon10 As PictureBox
    Friend WithEvents DES_Import_Icon9 As PictureBox
    Friend WithEvents DES_Import_Icon8 As PictureBox
    Friend WithEvents DES_Import_Icon7 As PictureBox
    Friend WithEvents DES_Import_Icon6 As PictureBox
    Friend WithEvents DES_Import_Icon5 As PictureBox
End Class
