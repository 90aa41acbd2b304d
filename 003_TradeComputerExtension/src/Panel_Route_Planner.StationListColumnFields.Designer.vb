Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents TS_Alleg8 As Label
    Friend WithEvents Sort_Discount As Label
    Friend WithEvents TS_EDist5 As Label
    Friend WithEvents TS_Eco9 As Label
    Friend WithEvents TS_EDist4 As Label
    Friend WithEvents TS_Alleg7 As Label
    Friend WithEvents TS_EDist3 As Label
    Friend WithEvents TS_Eco1 As Label
    Friend WithEvents TS_EDist2 As Label
    Friend WithEvents TS_Alleg6 As Label
    Friend WithEvents TS_EDist1 As Label
    Friend WithEvents TS_Eco8 As Label
    Friend WithEvents Sort_EDist As Label
    Friend WithEvents TS_Alleg5 As Label
    Friend WithEvents TS_Eco2 As Label
    Friend WithEvents TS_Alleg4 As Label
    Friend WithEvents TS_Eco7 As Label
    Friend WithEvents TS_Alleg3 As Label
    Friend WithEvents TS_Eco3 As Label
    Friend WithEvents TS_Alleg2 As Label
    Friend WithEvents TS_Eco6 As Label
    Friend WithEvents TS_Alleg1 As Label
    Friend WithEvents TS_Eco4 As Label
    Friend WithEvents Sort_Eco As Label
    Friend WithEvents TS_Eco5 As Label
    Friend WithEvents TS_Station10 As Label
    Friend WithEvents Sort_Star As Label
End Class
