Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents TXT_SSF_HasUnregistered As Label
    Friend WithEvents CBX_SSF_HasUnregistered As Label
    Friend WithEvents SS_Highlight As Label
    Friend WithEvents SS_StarName1 As Label
    Friend WithEvents SS_StarName2 As Label
    Friend WithEvents SS_StarName3 As Label
    Friend WithEvents SS_StarName4 As Label
    Friend WithEvents SS_StarName5 As Label
    Friend WithEvents SS_StarName6 As Label
    Friend WithEvents SS_StarName7 As Label
    Friend WithEvents SS_StarName8 As Label
    Friend WithEvents SS_StarName9 As Label
    Friend WithEvents SS_StarName10 As Label
    Friend WithEvents SS_StarClass1 As Label
    Friend WithEvents SS_StarClass2 As Label
    Friend WithEvents SS_StarClass3 As Label
    Friend WithEvents SS_StarClass4 As Label
    Friend WithEvents SS_StarClass5 As Label
    Friend WithEvents SS_StarClass6 As Label
    Friend WithEvents SS_StarClass7 As Label
    Friend WithEvents SS_StarClass8 As Label
    Friend WithEvents SS_StarClass9 As Label
    Friend WithEvents SS_Explore1 As Label
    Friend WithEvents SS_Explore2 As Label
    Friend WithEvents SS_Explore3 As Label
    Friend WithEvents SS_Explore4 As Label
    Friend WithEvents SS_Explore5 As Label
    Friend WithEvents SS_Explore6 As Label
    Friend WithEvents SS_Explore7 As Label
    Friend WithEvents SS_Explore8 As Label
    Friend WithEvents SS_Explore9 As Label
End Class
