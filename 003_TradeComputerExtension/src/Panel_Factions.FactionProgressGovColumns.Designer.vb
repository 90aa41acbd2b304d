Partial Class Panel_Factions
    Inherits System.Windows.Forms.Form

    Friend WithEvents TR_Select6 As System.Windows.Forms.Label
    Friend WithEvents TR_Select7 As System.Windows.Forms.Label
    Friend WithEvents TR_Select8 As System.Windows.Forms.Label
    Friend WithEvents TR_Select9 As System.Windows.Forms.Label
    Friend WithEvents TR_Select10 As System.Windows.Forms.Label
    Friend WithEvents Progress1_WD3 As System.Windows.Forms.Label
    Friend WithEvents Progress2_WD3 As System.Windows.Forms.Label
    Friend WithEvents Progress3_WD3 As System.Windows.Forms.Label
    Friend WithEvents Progress4_WD3 As System.Windows.Forms.Label
    Friend WithEvents Progress5_WD3 As System.Windows.Forms.Label
    Friend WithEvents Progress6_WD3 As System.Windows.Forms.Label
    Friend WithEvents Progress7_WD3 As System.Windows.Forms.Label
    Friend WithEvents Progress8_WD3 As System.Windows.Forms.Label
    Friend WithEvents Progress9_WD3 As System.Windows.Forms.Label
    Friend WithEvents Progress10_WD3 As System.Windows.Forms.Label
    Friend WithEvents Gov1 As System.Windows.Forms.Label
    Friend WithEvents Gov2 As System.Windows.Forms.Label
    Friend WithEvents Gov3 As System.Windows.Forms.Label
    Friend WithEvents Gov4 As System.Windows.Forms.Label
    Friend WithEvents Gov5 As System.Windows.Forms.Label
    Friend WithEvents Gov6 As System.Windows.Forms.Label
    Friend WithEvents Gov7 As System.Windows.Forms.Label
    Friend WithEvents Gov8 As System.Windows.Forms.Label
    Friend WithEvents Gov9 As System.Windows.Forms.Label
    Friend WithEvents State1 As System.Windows.Forms.Label
    Friend WithEvents State2 As System.Windows.Forms.Label
End Class
