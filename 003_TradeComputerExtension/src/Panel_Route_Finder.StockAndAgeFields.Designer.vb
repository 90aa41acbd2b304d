Partial Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

    Friend WithEvents To_LS2 As Label
    Friend WithEvents From_LS1 As Label
    Friend WithEvents To_LS1 As Label
    Friend WithEvents TXT_Found As Label
    Friend WithEvents From_Stock8 As Label
    Friend WithEvents To_Stock8 As Label
    Friend WithEvents From_Stock7 As Label
    Friend WithEvents To_Stock7 As Label
    Friend WithEvents From_Stock6 As Label
    Friend WithEvents To_Stock6 As Label
    Friend WithEvents From_Stock5 As Label
    Friend WithEvents To_Stock5 As Label
    Friend WithEvents From_Stock4 As Label
    Friend WithEvents To_Stock4 As Label
    Friend WithEvents From_Stock3 As Label
    Friend WithEvents To_Stock3 As Label
    Friend WithEvents From_Stock2 As Label
    Friend WithEvents To_Stock2 As Label
    Friend WithEvents From_Stock1 As Label
    Friend WithEvents To_Stock1 As Label
    Friend WithEvents Sort_Stock As Label
    Friend WithEvents BTN_Filter As Label
    Friend WithEvents PictureRoute As PictureBox
    Friend WithEvents Label17 As Label
    Friend WithEvents WaitForCalc As PictureBox
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label3 As Label
    Friend WithEvents Sort_Age As Label
    Friend WithEvents From_Age8 As Label
    Friend WithEvents To_Age8 As Label
    Friend WithEvents From_Age7 As Label
    Friend WithEvents To_Age7 As Label
    Friend WithEvents From_Age6 As Label
    Friend WithEvents To_Age6 As Label
    Friend WithEvents From_Age5 As Label
    Friend WithEvents To_Age5 As Label
    Friend WithEvents From_Age4 As Label
    Friend WithEvents To_Age4 As Label
    Friend WithEvents From_Age3 As Label
    Friend WithEvents To_Age3 As Label
    Friend WithEvents From_Age2 As Label
    Friend WithEvents To_Age2 As Label
    Friend WithEvents From_Age1 As Label
End Class
