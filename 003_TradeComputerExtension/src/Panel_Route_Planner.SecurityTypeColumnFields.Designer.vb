Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents TS_Security5 As Label
    Friend WithEvents SI_Avg3 As Label
    Friend WithEvents TS_Security6 As Label
    Friend WithEvents SI_Avg2 As Label
    Friend WithEvents Sort_Security_Icon As Label
    Friend WithEvents SI_Avg1 As Label
    Friend WithEvents TS_Security7 As Label
    Friend WithEvents TXT_Avg1 As Label
    Friend WithEvents TS_Security10 As Label
    Friend WithEvents TS_Security8 As Label
    Friend WithEvents Sort_Security As Label
    Friend WithEvents TS_Security9 As Label
    Friend WithEvents Sort_Type_Icon As Label
    Friend WithEvents TS_Type10 As Label
    Friend WithEvents TS_Type9 As Label
    Friend WithEvents Sort_Type As Label
    Friend WithEvents TS_Type8 As Label
    Friend WithEvents TS_Type1 As Label
    Friend WithEvents TS_Type7 As Label
    Friend WithEvents TS_Type2 As Label
    Friend WithEvents TS_Type6 As Label
    Friend WithEvents TS_Type3 As Label
    Friend WithEvents TS_Type5 As Label
    Friend WithEvents TS_Type4 As Label
    Friend WithEvents Sort_SDist_Icon As Label
    Friend WithEvents TS_SDist1 As Label
    Friend WithEvents TS_SDist2 As Label
    Friend WithEvents TS_SDist3 As Label
    Friend WithEvents TS_SDist4 As Label
End Class
