Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel_Info As System.Windows.Forms.Label
    Friend WithEvents Options_Border As System.Windows.Forms.Label
    Friend WithEvents BTN_Hide As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents POS_Market As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TXT_POS_Details As System.Windows.Forms.Label
    Friend WithEvents BTN_POS_Imports As System.Windows.Forms.Label
    Friend WithEvents BTN_POS_Exports As System.Windows.Forms.Label
    Friend WithEvents BTN_POS_Notes As System.Windows.Forms.Label
    Friend WithEvents BTN_POS_Outfitting As System.Windows.Forms.Label
    Friend WithEvents BTN_POS_Shipyard As System.Windows.Forms.Label
    Friend WithEvents POS_Note As System.Windows.Forms.TextBox
    Friend WithEvents FRM_POS_Notes As System.Windows.Forms.GroupBox
    Friend WithEvents FRM_POS_Exports As System.Windows.Forms.GroupBox
    Friend WithEvents POS_Export_Balance7 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Price7 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Name7 As System.Windows.Forms.Label
    Friend WithEvents POS_SB_Export As System.Windows.Forms.VScrollBar
    Friend WithEvents POS_Export_Balance6 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Price6 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Name6 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Balance5 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Price5 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Name5 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Balance4 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Price4 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Name4 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Balance3 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Price3 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Name3 As System.Windows.Forms.Label
    Friend WithEvents POS_Export_Balance2 As System.Windows.Forms.Label

End Class
