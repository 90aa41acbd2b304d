Partial Class Panel_Options
    Inherits System.Windows.Forms.Form

    Friend WithEvents KeyAct16 As System.Windows.Forms.Label
    Friend WithEvents KeyAct15 As System.Windows.Forms.Label
    Friend WithEvents KeyAct14 As System.Windows.Forms.Label
    Friend WithEvents KeyAct12 As System.Windows.Forms.Label
    Friend WithEvents KeyAct2 As System.Windows.Forms.Label
    Friend WithEvents KeyAct11 As System.Windows.Forms.Label
    Friend WithEvents KeyAct10 As System.Windows.Forms.Label
    Friend WithEvents KeyAct9 As System.Windows.Forms.Label
    Friend WithEvents KeyAct8 As System.Windows.Forms.Label
    Friend WithEvents KeyAct7 As System.Windows.Forms.Label
    Friend WithEvents KeyAct13 As System.Windows.Forms.Label
    Friend WithEvents KeyAct6 As System.Windows.Forms.Label
    Friend WithEvents KeyAct5 As System.Windows.Forms.Label
    Friend WithEvents KeyAct4 As System.Windows.Forms.Label
    Friend WithEvents KeyAct3 As System.Windows.Forms.Label
    Friend WithEvents KeyAct1 As System.Windows.Forms.Label
    Friend WithEvents CAT_Trade As System.Windows.Forms.Label
    Friend WithEvents CAT_Personal As System.Windows.Forms.Label
    Friend WithEvents CAT_Navigation As System.Windows.Forms.Label
    Friend WithEvents CAT_Databases As System.Windows.Forms.Label
    Friend WithEvents CAT_Camera As System.Windows.Forms.Label
    Friend WithEvents TXT_Keys As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents TXT_Action As System.Windows.Forms.Label
    Friend WithEvents TXT_Category As System.Windows.Forms.Label
    Friend WithEvents CAT_Interface As System.Windows.Forms.Label
    Friend WithEvents Label_NewSummary As System.Windows.Forms.Label
    Friend WithEvents OPT_NewSummary As System.Windows.Forms.Label
    Friend WithEvents Label_RemoveSummaryBTN As System.Windows.Forms.Label
    Friend WithEvents OPT_RemoveSummaryBTN As System.Windows.Forms.Label
    Friend WithEvents Label_RemoveCargoBTN As System.Windows.Forms.Label
    Friend WithEvents OPT_RemoveCargoBTN As System.Windows.Forms.Label
    Friend WithEvents Label_RemoveWaypointBTN As System.Windows.Forms.Label
    Friend WithEvents OPT_RemoveWaypointBTN As System.Windows.Forms.Label
    Friend WithEvents BTN_Report As System.Windows.Forms.Label
    Friend WithEvents Label_RemoveBTNs As System.Windows.Forms.Label
    Friend WithEvents OPT_RemoveBTNs As System.Windows.Forms.Label
End Class
