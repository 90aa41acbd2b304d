Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents SL_Planetary2 As Label
    Friend WithEvents SL_Planetary1 As Label
    Friend WithEvents SL_Type9 As Label
    Friend WithEvents SL_Type8 As Label
    Friend WithEvents SL_Type7 As Label
    Friend WithEvents SL_Type6 As Label
    Friend WithEvents SL_Type5 As Label
    Friend WithEvents SL_Type4 As Label
    Friend WithEvents SL_Type3 As Label
    Friend WithEvents SL_Type2 As Label
    Friend WithEvents SL_Type1 As Label
    Friend WithEvents SL_Star9 As Label
    Friend WithEvents SL_Star8 As Label
    Friend WithEvents SL_Star7 As Label
    Friend WithEvents SL_Star6 As Label
    Friend WithEvents SL_Star5 As Label
    Friend WithEvents SL_Star4 As Label
    Friend WithEvents SL_Star3 As Label
    Friend WithEvents SL_Star2 As Label
    Friend WithEvents SL_Star1 As Label
    Friend WithEvents SL_Name9 As Label
    Friend WithEvents SL_Name8 As Label
    Friend WithEvents SL_Name7 As Label
    Friend WithEvents SL_Name6 As Label
    Friend WithEvents SL_Name5 As Label
    Friend WithEvents SL_Name4 As Label
    Friend WithEvents SL_Name3 As Label
    Friend WithEvents SL_Name2 As Label
    Friend WithEvents SL_Name1 As Label
    Friend WithEvents SL_Highlight As Label
    Friend WithEvents FRM_SLD_Notes As GroupBox
    Friend WithEvents SLD_TXT_Notes As Label
End Class
