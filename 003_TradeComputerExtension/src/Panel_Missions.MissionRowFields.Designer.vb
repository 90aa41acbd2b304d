Partial Class Panel_Missions
    Inherits System.Windows.Forms.Form

    Friend WithEvents MissIcon6 As PictureBox
    Friend WithEvents MissRep6 As PictureBox
    Friend WithEvents MissInf6 As PictureBox
    Friend WithEvents MissLoc6 As Label
    Friend WithEvents MissName6 As Label
    Friend WithEvents MissDist6 As Label
    Friend WithEvents MissTime6 As Label
    Friend WithEvents MissReward6 As Label
    Friend WithEvents MissDES5 As PictureBox
    Friend WithEvents MissDiv5 As Label
    Friend WithEvents MissIcon5 As PictureBox
    Friend WithEvents MissRep5 As PictureBox
    Friend WithEvents MissInf5 As PictureBox
    Friend WithEvents MissLoc5 As Label
    Friend WithEvents MissName5 As Label
    Friend WithEvents MissDist5 As Label
    Friend WithEvents MissTime5 As Label
    Friend WithEvents MissReward5 As Label
    Friend WithEvents MissDES4 As PictureBox
    Friend WithEvents MissDiv4 As Label
    Friend WithEvents MissIcon4 As PictureBox
    Friend WithEvents MissRep4 As PictureBox
    Friend WithEvents MissInf4 As PictureBox
    Friend WithEvents MissLoc4 As Label
    Friend WithEvents MissName4 As Label
    Friend WithEvents MissDist4 As Label
    Friend WithEvents MissTime4 As Label
    Friend WithEvents MissReward4 As Label
    Friend WithEvents MissDES3 As PictureBox
    Friend WithEvents MissDiv3 As Label
    Friend WithEvents MissIcon3 As PictureBox
    Friend WithEvents MissRep3 As PictureBox
    Friend WithEvents MissInf3 As PictureBox
    Friend WithEvents MissLoc3 As Label
    Friend WithEvents MissName3 As Label
    Friend WithEvents MissDist3 As Label
    Friend WithEvents MissTime3 As Label
    Friend WithEvents MissReward3 As Label
    Friend WithEvents MissDES2 As PictureBox

End Class
