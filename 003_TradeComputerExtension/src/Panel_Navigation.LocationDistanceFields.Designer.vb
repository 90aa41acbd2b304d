Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents SL_Type10 As Windows.Forms.Label
    Friend WithEvents SL_DStar10 As Windows.Forms.Label
    Friend WithEvents SL_Star10 As Windows.Forms.Label
    Friend WithEvents SL_Name10 As Windows.Forms.Label
    Friend WithEvents SL_Scrollbar As Windows.Forms.VScrollBar
    Friend WithEvents SL_Distance9 As Windows.Forms.Label
    Friend WithEvents SL_Distance8 As Windows.Forms.Label
    Friend WithEvents SL_DStar1 As Windows.Forms.Label
    Friend WithEvents SL_Distance7 As Windows.Forms.Label
    Friend WithEvents SL_DStar2 As Windows.Forms.Label
    Friend WithEvents SL_Distance6 As Windows.Forms.Label
    Friend WithEvents SL_DStar3 As Windows.Forms.Label
    Friend WithEvents SL_Distance5 As Windows.Forms.Label
    Friend WithEvents SL_DStar4 As Windows.Forms.Label
    Friend WithEvents SL_Distance4 As Windows.Forms.Label
    Friend WithEvents SL_DStar5 As Windows.Forms.Label
    Friend WithEvents SL_Distance3 As Windows.Forms.Label
    Friend WithEvents SL_DStar6 As Windows.Forms.Label
    Friend WithEvents SL_Distance2 As Windows.Forms.Label
    Friend WithEvents SL_DStar7 As Windows.Forms.Label
    Friend WithEvents SL_Distance1 As Windows.Forms.Label
    Friend WithEvents SL_DStar8 As Windows.Forms.Label
    Friend WithEvents SL_DStar9 As Windows.Forms.Label
    Friend WithEvents SL_Planetary9 As Windows.Forms.Label
    Friend WithEvents SL_Planetary8 As Windows.Forms.Label
    Friend WithEvents SL_Planetary7 As Windows.Forms.Label
    Friend WithEvents SL_Planetary6 As Windows.Forms.Label
    Friend WithEvents SL_Planetary5 As Windows.Forms.Label
    Friend WithEvents SL_Planetary4 As Windows.Forms.Label
    Friend WithEvents SL_Planetary3 As Windows.Forms.Label
End Class
