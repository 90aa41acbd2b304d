Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    Friend WithEvents TA_SRT_Name As Label
    Friend WithEvents TA_Stock10 As Label
    Friend WithEvents TA_Stock9 As Label
    Friend WithEvents TA_Stock8 As Label
    Friend WithEvents TA_Stock7 As Label
    Friend WithEvents TA_Stock6 As Label
    Friend WithEvents TA_Stock5 As Label
    Friend WithEvents TA_Stock4 As Label
    Friend WithEvents TA_Stock3 As Label
    Friend WithEvents TA_Stock2 As Label
    Friend WithEvents TA_Stock1 As Label
    Friend WithEvents TA_Balance10 As Label
    Friend WithEvents TA_Price10 As Label
    Friend WithEvents TA_Balance9 As Label
    Friend WithEvents TA_Price9 As Label
    Friend WithEvents TA_Balance8 As Label
    Friend WithEvents TA_Price8 As Label
    Friend WithEvents TA_Balance7 As Label
    Friend WithEvents TA_Price7 As Label
    Friend WithEvents TA_Balance6 As Label
    Friend WithEvents TA_Price6 As Label
    Friend WithEvents TA_Balance5 As Label
    Friend WithEvents TA_Price5 As Label
    Friend WithEvents TA_Balance4 As Label
    Friend WithEvents TA_Price4 As Label
    Friend WithEvents TA_Balance3 As Label
    Friend WithEvents TA_Price3 As Label
    Friend WithEvents TA_Balance2 As Label
    Friend WithEvents TA_Price2 As Label
    Friend WithEvents TA_Balance1 As Label

End Class
