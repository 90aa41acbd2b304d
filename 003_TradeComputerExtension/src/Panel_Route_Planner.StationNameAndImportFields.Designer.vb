Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents TS_Star10 As System.Windows.Forms.Label
    Friend WithEvents Sort_Station As System.Windows.Forms.Label
    Friend WithEvents TS_Station9 As System.Windows.Forms.Label
    Friend WithEvents TS_Star1 As System.Windows.Forms.Label
    Friend WithEvents TS_Star9 As System.Windows.Forms.Label
    Friend WithEvents TS_Station1 As System.Windows.Forms.Label
    Friend WithEvents TS_Station8 As System.Windows.Forms.Label
    Friend WithEvents TS_Star2 As System.Windows.Forms.Label
    Friend WithEvents TS_Star8 As System.Windows.Forms.Label
    Friend WithEvents TS_Station2 As System.Windows.Forms.Label
    Friend WithEvents TS_Station7 As System.Windows.Forms.Label
    Friend WithEvents TS_Star3 As System.Windows.Forms.Label
    Friend WithEvents TS_Star7 As System.Windows.Forms.Label
    Friend WithEvents TS_Station3 As System.Windows.Forms.Label
    Friend WithEvents TS_Station6 As System.Windows.Forms.Label
    Friend WithEvents TS_Star4 As System.Windows.Forms.Label
    Friend WithEvents TS_Star6 As System.Windows.Forms.Label
    Friend WithEvents TS_Station4 As System.Windows.Forms.Label
    Friend WithEvents TS_Station5 As System.Windows.Forms.Label
    Friend WithEvents TS_Star5 As System.Windows.Forms.Label
    Friend WithEvents SI_Select5 As System.Windows.Forms.Label
    Friend WithEvents SI_Stock5 As System.Windows.Forms.Label
    Friend WithEvents SI_Select4 As System.Windows.Forms.Label
    Friend WithEvents SI_Balance5 As System.Windows.Forms.Label
    Friend WithEvents SI_Select3 As System.Windows.Forms.Label
    Friend WithEvents SI_Stock4 As System.Windows.Forms.Label
    Friend WithEvents SI_Select2 As System.Windows.Forms.Label
    Friend WithEvents SI_Balance4 As System.Windows.Forms.Label
End Class
