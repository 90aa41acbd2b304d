Partial Class Panel_Shopping
    Inherits System.Windows.Forms.Form

    Friend WithEvents SRT_LocLoc As System.Windows.Forms.Label
    Friend WithEvents SLOC_DistanceLY9 As System.Windows.Forms.Label
    Friend WithEvents SRT_LocPrice As System.Windows.Forms.Label
    Friend WithEvents SLOC_Price9 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Location9 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Icon8 As System.Windows.Forms.PictureBox
    Friend WithEvents SLOC_DistanceLS8 As System.Windows.Forms.Label
    Friend WithEvents SLOC_DistanceLY8 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Price8 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Location8 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Icon7 As System.Windows.Forms.PictureBox
    Friend WithEvents SLOC_DistanceLS7 As System.Windows.Forms.Label
    Friend WithEvents SLOC_DistanceLY7 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Price7 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Location7 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Icon6 As System.Windows.Forms.PictureBox
    Friend WithEvents SLOC_DistanceLS6 As System.Windows.Forms.Label
    Friend WithEvents SLOC_DistanceLY6 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Price6 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Location6 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Icon5 As System.Windows.Forms.PictureBox
    Friend WithEvents SLOC_DistanceLS5 As System.Windows.Forms.Label
    Friend WithEvents SLOC_DistanceLY5 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Price5 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Location5 As System.Windows.Forms.Label
    Friend WithEvents SLOC_Icon4 As System.Windows.Forms.PictureBox
    Friend WithEvents SLOC_DistanceLS4 As System.Windows.Forms.Label
    Friend WithEvents SLOC_DistanceLY4 As System.Windows.Forms.Label
End Class
