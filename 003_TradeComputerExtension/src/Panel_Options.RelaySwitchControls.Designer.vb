Partial Class Panel_Options
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label_TradeRange As System.Windows.Forms.Label
    Friend WithEvents Label_SphereRange As System.Windows.Forms.Label
    Friend WithEvents TrackBar_SphereRadius As System.Windows.Forms.TrackBar
    Friend WithEvents TXT_DynCPU_On As System.Windows.Forms.Label
    Friend WithEvents TXT_DynCPU_Off As System.Windows.Forms.Label
    Friend WithEvents Switchpanel_Relay_DynCPU As System.Windows.Forms.Panel
    Friend WithEvents Switch_Relay_DynCPU As System.Windows.Forms.Label
    Friend WithEvents Switchpanel_Relay_AttractionsNoYes As System.Windows.Forms.Panel
    Friend WithEvents Switch_Relay_AttractionsNoYes As System.Windows.Forms.Label
    Friend WithEvents Switchpanel_Relay_VisitedSphere As System.Windows.Forms.Panel
    Friend WithEvents Switch_Relay_VisitedSphere As System.Windows.Forms.Label
    Friend WithEvents Switchpanel_Relay_AutoManual As System.Windows.Forms.Panel
    Friend WithEvents Switch_Relay_AutoManual As System.Windows.Forms.Label
    Friend WithEvents Switchpanel_Relay_OnOff As System.Windows.Forms.Panel
    Friend WithEvents Switch_Relay_OnOff As System.Windows.Forms.Label
    Friend WithEvents BTN_TraySetup As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TXT_POI_All As System.Windows.Forms.Label
    Friend WithEvents TXT_POI_Off As System.Windows.Forms.Label
    Friend WithEvents Label_POI As System.Windows.Forms.Label
    Friend WithEvents Label_DynamicCores As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TXT_Status As System.Windows.Forms.Label
    Friend WithEvents BTN_StartService As System.Windows.Forms.Label
    Friend WithEvents TXT_UpdateAllInSphere As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TXT_Update_VisitedOnly As System.Windows.Forms.Label
    Friend WithEvents Label_UpdateMarkets As System.Windows.Forms.Label
    Friend WithEvents TXT_Service_On As System.Windows.Forms.Label
    Friend WithEvents TXT_Service_Off As System.Windows.Forms.Label
    Friend WithEvents Label_Service As System.Windows.Forms.Label
    Friend WithEvents Label_UpdateManagement As System.Windows.Forms.Label
    Friend WithEvents TXT_Update_Manual As System.Windows.Forms.Label
    Friend WithEvents TXT_Update_Automatic As System.Windows.Forms.Label
    Friend WithEvents Relay_Highlight As System.Windows.Forms.Label
    Friend WithEvents BTN_Relay_www As System.Windows.Forms.PictureBox
    Friend WithEvents Info_Relay As System.Windows.Forms.PictureBox
    Friend WithEvents Switchpanel_Relay_UnknownStations As System.Windows.Forms.Panel
    Friend WithEvents Switch_Relay_UnknownStations As System.Windows.Forms.Label
    Friend WithEvents TXT_UnknownStations_Yes As System.Windows.Forms.Label
End Class
