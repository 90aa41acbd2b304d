Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents SRT_SS_Population As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents SRT_SS_StarClass As Label
    Friend WithEvents SRT_SS_Visits As Label
    Friend WithEvents SRT_SS_Distance As Label
    Friend WithEvents SRT_SS_Security As Label
    Friend WithEvents SRT_SS_FState As Label
    Friend WithEvents SRT_SS_Economy As Label
    Friend WithEvents SS_PIC_Allegiance As PictureBox
    Friend WithEvents SS_PIC_All1 As PictureBox
    Friend WithEvents SS_PIC_All2 As PictureBox
    Friend WithEvents SS_PIC_All3 As PictureBox
    Friend WithEvents SS_PIC_All4 As PictureBox
    Friend WithEvents SS_PIC_All5 As PictureBox
    Friend WithEvents SS_PIC_All6 As PictureBox
    Friend WithEvents SS_PIC_All7 As PictureBox
    Friend WithEvents SS_PIC_All8 As PictureBox
    Friend WithEvents SS_Population1 As Label
    Friend WithEvents SS_Population2 As Label
    Friend WithEvents SS_Population3 As Label
    Friend WithEvents SS_Population4 As Label
    Friend WithEvents SS_Population5 As Label
    Friend WithEvents SS_Population6 As Label
    Friend WithEvents SS_Population7 As Label
    Friend WithEvents SS_Population8 As Label
    Friend WithEvents SS_Population9 As Label
    Friend WithEvents SS_Population10 As Label
    Friend WithEvents SS_Security1 As Label
    Friend WithEvents SS_Security2 As Label
    Friend WithEvents SS_Security3 As Label
    Friend WithEvents SS_Security4 As Label
    Friend WithEvents SS_Security5 As Label
    Friend WithEvents SS_Security6 As Label
    Friend WithEvents SS_Security7 As Label
    Friend WithEvents SS_Security8 As Label
    Friend WithEvents SS_Security9 As Label
    Friend WithEvents SS_Security10 As Label
    Friend WithEvents SS_FState1 As Label
    Friend WithEvents SS_FState2 As Label
    Friend WithEvents SS_FState3 As Label
    Friend WithEvents SS_FState4 As Label
    Friend WithEvents SS_FState5 As Label
End Class
