Partial Class Panel_Missions
    Inherits System.Windows.Forms.Form

    Friend WithEvents Mission_Panel As Panel
    Friend WithEvents MissDist1 As Label
    Friend WithEvents MissTime1 As Label
    Friend WithEvents MissName1 As Label
    Friend WithEvents MissLoc1 As Label
    Friend WithEvents MissIcon1 As PictureBox
    Friend WithEvents SB_Missions As VScrollBar
    Friend WithEvents Panel_Info As Label
    Friend WithEvents Panel_ToolTip As ToolTip
    Friend WithEvents SRT_Time As Label
    Friend WithEvents Label118 As Label
    Friend WithEvents SRT_Distance As Label
    Friend WithEvents SRT_Type As Label
    Friend WithEvents SRT_System As Label
    Friend WithEvents BTN_Hide As Label
    Friend WithEvents BTN_Control As Label
    Friend WithEvents MissRep1 As PictureBox
    Friend WithEvents MissInf1 As PictureBox
    Friend WithEvents SRT_Reward As Label
    Friend WithEvents MissDiv1 As Label
    Friend WithEvents MissReward1 As Label
    Friend WithEvents MissDES8 As PictureBox
    Friend WithEvents MissIcon8 As PictureBox
    Friend WithEvents MissRep8 As PictureBox
    Friend WithEvents MissInf8 As PictureBox
    Friend WithEvents MissLoc8 As Label
    Friend WithEvents MissName8 As Label
    Friend WithEvents MissDist8 As Label
    Friend WithEvents MissTime8 As Label
    Friend WithEvents MissReward8 As Label
    Friend WithEvents MissDES7 As PictureBox
    Friend WithEvents MissDiv7 As Label
    Friend WithEvents MissIcon7 As PictureBox
    Friend WithEvents MissRep7 As PictureBox
    Friend WithEvents MissInf7 As PictureBox
    Friend WithEvents MissLoc7 As Label
    Friend WithEvents MissName7 As Label
    Friend WithEvents MissDist7 As Label
    Friend WithEvents MissTime7 As Label
    Friend WithEvents MissReward7 As Label
    Friend WithEvents MissDES6 As PictureBox
    Friend WithEvents MissDiv6 As Label
End Class
