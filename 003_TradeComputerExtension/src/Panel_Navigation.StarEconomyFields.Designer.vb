Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents SS_FState6 As System.Windows.Forms.Label
    Friend WithEvents SS_FState7 As System.Windows.Forms.Label
    Friend WithEvents SS_FState8 As System.Windows.Forms.Label
    Friend WithEvents SS_FState9 As System.Windows.Forms.Label
    Friend WithEvents SS_FState10 As System.Windows.Forms.Label
    Friend WithEvents SS_Economy1 As System.Windows.Forms.Label
    Friend WithEvents SS_Economy2 As System.Windows.Forms.Label
    Friend WithEvents SS_Economy3 As System.Windows.Forms.Label
    Friend WithEvents SS_Economy4 As System.Windows.Forms.Label
    Friend WithEvents SS_Economy5 As System.Windows.Forms.Label
    Friend WithEvents SS_Economy6 As System.Windows.Forms.Label
    Friend WithEvents SS_Economy7 As System.Windows.Forms.Label
    Friend WithEvents SS_Economy8 As System.Windows.Forms.Label
    Friend WithEvents SS_Economy9 As System.Windows.Forms.Label
    Friend WithEvents SS_Economy10 As System.Windows.Forms.Label
    Friend WithEvents FRM_StarSystems As System.Windows.Forms.GroupBox
    Friend WithEvents SS_PIC_All11 As System.Windows.Forms.PictureBox
    Friend WithEvents SS_Economy11 As System.Windows.Forms.Label
    Friend WithEvents SS_FState11 As System.Windows.Forms.Label
    Friend WithEvents SS_Security11 As System.Windows.Forms.Label
    Friend WithEvents SS_Population11 As System.Windows.Forms.Label
    Friend WithEvents SS_Visits11 As System.Windows.Forms.Label
    Friend WithEvents SS_Distance11 As System.Windows.Forms.Label
    Friend WithEvents SS_Explore11 As System.Windows.Forms.Label
    Friend WithEvents SS_StarClass11 As System.Windows.Forms.Label
    Friend WithEvents SS_StarName11 As System.Windows.Forms.Label
    Friend WithEvents SS_PIC_All10 As System.Windows.Forms.PictureBox
    Friend WithEvents SS_PIC_All9 As System.Windows.Forms.PictureBox
    Friend WithEvents SS_Back11 As System.Windows.Forms.Label
    Friend WithEvents SS_Back10 As System.Windows.Forms.Label
    Friend WithEvents SS_Back9 As System.Windows.Forms.Label
    Friend WithEvents SS_Back8 As System.Windows.Forms.Label
End Class
