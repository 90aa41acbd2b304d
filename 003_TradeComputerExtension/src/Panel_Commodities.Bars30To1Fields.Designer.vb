Partial Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    Friend WithEvents Bar30 As System.Windows.Forms.Label
    Friend WithEvents Bar29 As System.Windows.Forms.Label
    Friend WithEvents Bar28 As System.Windows.Forms.Label
    Friend WithEvents Bar27 As System.Windows.Forms.Label
    Friend WithEvents Bar26 As System.Windows.Forms.Label
    Friend WithEvents Bar25 As System.Windows.Forms.Label
    Friend WithEvents Bar24 As System.Windows.Forms.Label
    Friend WithEvents Bar23 As System.Windows.Forms.Label
    Friend WithEvents Bar22 As System.Windows.Forms.Label
    Friend WithEvents Bar21 As System.Windows.Forms.Label
    Friend WithEvents Bar20 As System.Windows.Forms.Label
    Friend WithEvents Bar19 As System.Windows.Forms.Label
    Friend WithEvents Bar18 As System.Windows.Forms.Label
    Friend WithEvents Bar17 As System.Windows.Forms.Label
    Friend WithEvents Bar16 As System.Windows.Forms.Label
    Friend WithEvents Bar15 As System.Windows.Forms.Label
    Friend WithEvents Bar14 As System.Windows.Forms.Label
    Friend WithEvents Bar13 As System.Windows.Forms.Label
    Friend WithEvents Bar12 As System.Windows.Forms.Label
    Friend WithEvents Bar11 As System.Windows.Forms.Label
    Friend WithEvents Bar10 As System.Windows.Forms.Label
    Friend WithEvents Bar9 As System.Windows.Forms.Label
    Friend WithEvents Bar8 As System.Windows.Forms.Label
    Friend WithEvents Bar7 As System.Windows.Forms.Label
    Friend WithEvents Bar6 As System.Windows.Forms.Label
    Friend WithEvents Bar5 As System.Windows.Forms.Label
    Friend WithEvents Bar4 As System.Windows.Forms.Label
    Friend WithEvents Bar3 As System.Windows.Forms.Label
    Friend WithEvents TXT_MaxValue As System.Windows.Forms.Label
    Friend WithEvents Bar2 As System.Windows.Forms.Label
    Friend WithEvents Bar1 As System.Windows.Forms.Label
    Friend WithEvents YLine As System.Windows.Forms.Label
    Friend WithEvents XLine As System.Windows.Forms.Label

End Class
