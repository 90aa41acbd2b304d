Partial Class Panel_Options
    Inherits System.Windows.Forms.Form

    Friend WithEvents Value_HideDelay As Label
    Friend WithEvents Label_ShowDelayMinus As Label
    Friend WithEvents Label_ShowDelayPlus As Label
    Friend WithEvents Value_ShowDelay As Label
    Friend WithEvents Label_ShowDelay As Label
    Friend WithEvents Label_Overlap As Label
    Friend WithEvents OPT_Overlap As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents OPT_MainUI As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents OPT_ClassicUI As Label
    Friend WithEvents BTN_Wiki As Label
    Friend WithEvents BTN_ADEco As Label
    Friend WithEvents Label_ADEco As Label
    Friend WithEvents OPT_ADEco As Label
    Friend WithEvents LB_AD As CheckedListBox
    Friend WithEvents Label_AD_Missions As Label
    Friend WithEvents OPT_AD_Missions As Label
    Friend WithEvents LB_KeySelect As ListBox
    Friend WithEvents KeyStr17 As Label
    Friend WithEvents KeyStr16 As Label
    Friend WithEvents KeyStr15 As Label
    Friend WithEvents KeyStr14 As Label
    Friend WithEvents KeyStr12 As Label
    Friend WithEvents KeyStr2 As Label
    Friend WithEvents KeyStr11 As Label
    Friend WithEvents KeyStr10 As Label
    Friend WithEvents KeyStr9 As Label
    Friend WithEvents KeyStr8 As Label
    Friend WithEvents KeyStr7 As Label
    Friend WithEvents KeyStr13 As Label
    Friend WithEvents KeyStr6 As Label
    Friend WithEvents KeyStr5 As Label
    Friend WithEvents KeyStr4 As Label
    Friend WithEvents KeyStr3 As Label
    Friend WithEvents KeyStr1 As Label
    Friend WithEvents KeyAct17 As Label
End Class
