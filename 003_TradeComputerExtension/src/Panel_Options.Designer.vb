Partial Class Panel_Options
    Inherits System.Windows.Forms.Form

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        BTN_Control = New Label()
        Panel_info = New Label()
        BTN_Hide = New Label()
        Options_Border = New Label()
        BTN_ConfigPanel = New Label()
        BTN_AutoDestination = New Label()
        BTN_Sound = New Label()
        BTN_Online = New Label()
        BTN_Color = New Label()
        BTN_Donate = New Label()
        BTN_EventReporter = New Label()
        BTN_General = New Label()
        BTN_System = New Label()
        OPT_ClockDisplay = New Label()
        Label_ClockDisplay = New Label()
        BTN_ResetSColor = New Label()
        BTN_ResetPColor = New Label()
        BTN_SColor = New Label()
        BTN_PColor = New Label()
        OPT_Tooltip = New Label()
        Label_Tooltip = New Label()
        FRM_General = New GroupBox()
        Label_ClipboardBTNs = New Label()
        OPT_ClipboardBTNs = New Label()
        Label_ManualFocus = New Label()
        OPT_ManualFocus = New Label()
        OPT_ClockVisible = New Label()
        Label_ClockVisible = New Label()
        Label_RemoveBTNs = New Label()
        OPT_RemoveBTNs = New Label()
        Label4 = New Label()
        OPT_MainUI = New Label()
        Label1 = New Label()
        Label2 = New Label()
        OPT_ClassicUI = New Label()
        Label172 = New Label()
        Label_DailyBackup = New Label()
        OPT_DailyBackup = New Label()
        Label167 = New Label()
        Label_AutoHideUI = New Label()
        OPT_AutoHideUI = New Label()
        Label164 = New Label()
        Label_AutoConnect = New Label()
        OPT_AutoConnect = New Label()
        Label23 = New Label()
        Label_Quickstart = New Label()
        OPT_Quickstart = New Label()
        Label20 = New Label()
        Label_ExportStars = New Label()
        OPT_ExportStars = New Label()
        Label19 = New Label()
        OPT_Clock24H = New Label()
        Label_Clock24H = New Label()
        OPT_Clock12H = New Label()
        Label_Clock12H = New Label()
        OPT_ClockUTC = New Label()
        Label_ClockUTC = New Label()
        OPT_ClockLocal = New Label()
        Label_ClockLocal = New Label()
        BTN_Keybinds = New Label()
        FRM_Sound = New GroupBox()
        VolumeBar = New TrackBar()
        Value_VolumeLevel = New Label()
        Label33 = New Label()
        Label_Volume = New Label()
        Label_SoundFX = New Label()
        OPT_SoundFX = New Label()
        Label_Text2Speech = New Label()
        OPT_Text2Speech = New Label()
        FRM_Color = New GroupBox()
        Value_ColorExplored_B = New Label()
        Value_ColorExplored_G = New Label()
        Value_ColorExplored_R = New Label()
        Label_RGB5 = New Label()
        Label_ColorExplored = New Label()
        BTN_ColorExplored = New Label()
        BTN_ResetColorExplored = New Label()
        Value_ColorScanned_B = New Label()
        Value_ColorScanned_G = New Label()
        Value_ColorScanned_R = New Label()
        Label_RGB4 = New Label()
        Value_ColorVisited_B = New Label()
        Value_ColorVisited_G = New Label()
        Value_ColorVisited_R = New Label()
        Label_RGB3 = New Label()
        Label_ColorScanned = New Label()
        Label_ColorVisited = New Label()
        BTN_ColorVisited = New Label()
        BTN_ColorScanned = New Label()
        BTN_ResetColorVisited = New Label()
        BTN_ResetColorScanned = New Label()
        Value_SColor_B = New Label()
        Value_SColor_G = New Label()
        Value_SColor_R = New Label()
        Label_RGB2 = New Label()
        Value_PColor_B = New Label()
        Value_PColor_G = New Label()
        Value_PColor_R = New Label()
        Label_RGB = New Label()
        Label_StateColor = New Label()
        OPT_StateColor = New Label()
        Label29 = New Label()
        Label_SColor = New Label()
        Label_PColor = New Label()
        ColorDialog1 = New ColorDialog()
        ColorDialog2 = New ColorDialog()
        Panel_ToolTip = New ToolTip(components)
        TB_Value = New TextBox()
        FRM_Online = New GroupBox()
        BTN_Relay_www = New PictureBox()
        Info_Relay = New PictureBox()
        Panel_NorriVan = New Panel()
        Switchpanel_Relay_RESOnOff = New Panel()
        Switch_Relay_RESOnOff = New Label()
        TXT_RES_On = New Label()
        TXT_RES_Off = New Label()
        Label_RES = New Label()
        Switchpanel_Relay_UnknownStations = New Panel()
        Switch_Relay_UnknownStations = New Label()
        TXT_UnknownStations_Yes = New Label()
        TXT_UnknownStations_No = New Label()
        Label_UnknownStations = New Label()
        GroupBox_InfoSphere = New GroupBox()
        CB_TradeEff = New ComboBox()
        Label_Efficiency = New Label()
        TrackBar_SphereTradeRadius = New TrackBar()
        TrackBar_TradeRadius = New TrackBar()
        Value_CenterStarSystem = New Label()
        Value_TradeRange = New Label()
        Value_SphereRange = New Label()
        BTN_SwitchSelector = New PictureBox()
        Label_SphereCenter = New Label()
        Label_TradeRange = New Label()
        Label_SphereRange = New Label()
        TrackBar_SphereRadius = New TrackBar()
        TXT_DynCPU_On = New Label()
        TXT_DynCPU_Off = New Label()
        Switchpanel_Relay_DynCPU = New Panel()
        Switch_Relay_DynCPU = New Label()
        Switchpanel_Relay_AttractionsNoYes = New Panel()
        Switch_Relay_AttractionsNoYes = New Label()
        Switchpanel_Relay_VisitedSphere = New Panel()
        Switch_Relay_VisitedSphere = New Label()
        Switchpanel_Relay_AutoManual = New Panel()
        Switch_Relay_AutoManual = New Label()
        Switchpanel_Relay_OnOff = New Panel()
        Switch_Relay_OnOff = New Label()
        BTN_TraySetup = New Label()
        Label8 = New Label()
        TXT_POI_All = New Label()
        TXT_POI_Off = New Label()
        Label_POI = New Label()
        Label_DynamicCores = New Label()
        GroupBox1 = New GroupBox()
        TXT_Status = New Label()
        BTN_StartService = New Label()
        TXT_UpdateAllInSphere = New Label()
        Label47 = New Label()
        TXT_Update_VisitedOnly = New Label()
        Label_UpdateMarkets = New Label()
        TXT_Service_On = New Label()
        TXT_Service_Off = New Label()
        Label_Service = New Label()
        Label_UpdateManagement = New Label()
        TXT_Update_Manual = New Label()
        TXT_Update_Automatic = New Label()
        Relay_Highlight = New Label()
        Label9 = New Label()
        Label6 = New Label()
        Value_LastEDDBUpdate = New Label()
        Label_LastEDDBUpdate = New Label()
        Label68 = New Label()
        Label_EDDN = New Label()
        OPT_EDDN = New Label()
        FRM_System = New GroupBox()
        Label_RelayLog = New Label()
        OPT_RelayLog = New Label()
        Label_EventTrackerLog = New Label()
        OPT_EventTrackerLog = New Label()
        Label_Troubleshooting = New Label()
        Label7 = New Label()
        WaitForTest = New PictureBox()
        PIC_Mon3 = New PictureBox()
        PIC_Mon2 = New PictureBox()
        PIC_Mon1 = New PictureBox()
        PIC_Mon5 = New PictureBox()
        PIC_Mon4 = New PictureBox()
        PIC_Back = New Label()
        RANK_BenchOverall = New Label()
        Label_BenchOverall = New Label()
        RANK_BenchHDDSSD = New Label()
        RANK_BenchCPURAM = New Label()
        TXT_BenchHDDSSD = New Label()
        TXT_BenchCPURAM = New Label()
        Value_BenchHDDSSD = New Label()
        BTN_StartBenchmark = New Label()
        Label_BenchHDDSSD = New Label()
        OPT_BenchHDDSSD = New Label()
        Label_BenchCPURAM = New Label()
        OPT_BenchCPURAM = New Label()
        Label_Monitor5 = New Label()
        OPT_Monitor5 = New Label()
        Label_Monitor4 = New Label()
        OPT_Monitor4 = New Label()
        Label_Monitor3 = New Label()
        OPT_Monitor3 = New Label()
        Label_Monitor2 = New Label()
        OPT_Monitor2 = New Label()
        Label_Monitor1 = New Label()
        OPT_Monitor1 = New Label()
        Label_MonitorsAll = New Label()
        OPT_MonitorsAll = New Label()
        Value_BenchCPURAM = New Label()
        Label_Benchmark = New Label()
        Label73 = New Label()
        Label_MMSetup = New Label()
        OPT_MMSetup = New Label()
        OPT_Summary = New Label()
        Label_Summary = New Label()
        Label118 = New Label()
        OPT_SummaryShow = New Label()
        Label_SummaryShow = New Label()
        OPT_Waypoint = New Label()
        Label_Waypoint = New Label()
        Label106 = New Label()
        OPT_Cargo = New Label()
        Label_Cargo = New Label()
        Label111 = New Label()
        OPT_Minimap = New Label()
        Label_Minimap = New Label()
        Label89 = New Label()
        OPT_Camera = New Label()
        Label_Camera = New Label()
        Label100 = New Label()
        FRM_Panel = New GroupBox()
        Label_NoPlanetaries = New Label()
        OPT_NoPlanetaries = New Label()
        Label_DeactivateAnimations = New Label()
        OPT_DeactivateAnimations = New Label()
        Label_Protocol = New Label()
        OPT_Protocol = New Label()
        Label_SortByMinus = New Label()
        Label_SortByPlus = New Label()
        Value_SortBy = New Label()
        Label_FreePlacement = New Label()
        OPT_FreePlacement = New Label()
        Label_SortBy = New Label()
        Label_RemoveWaypointBTN = New Label()
        OPT_RemoveWaypointBTN = New Label()
        Label_RemoveCargoBTN = New Label()
        OPT_RemoveCargoBTN = New Label()
        Label_NewSummary = New Label()
        OPT_NewSummary = New Label()
        Label_RemoveSummaryBTN = New Label()
        OPT_RemoveSummaryBTN = New Label()
        LB_Panels = New ListBox()
        Label_Overlap = New Label()
        OPT_Overlap = New Label()
        Label_HideDelay = New Label()
        Label_HideDelayMinus = New Label()
        Label_HideDelayPlus = New Label()
        Value_HideDelay = New Label()
        Label_ShowDelayMinus = New Label()
        Label_ShowDelayPlus = New Label()
        Value_ShowDelay = New Label()
        Label_Y = New Label()
        Value_Y = New Label()
        Value_X = New Label()
        Label_X = New Label()
        Label_PanelPosition = New Label()
        BTN_PanelPosition = New Label()
        Label_ShowDelay = New Label()
        OPT_AD_Trade = New Label()
        Label_AD_Trade = New Label()
        OPT_ADPad = New Label()
        Label_ADPad = New Label()
        OPT_ADStar = New Label()
        Label_ADStar = New Label()
        OPT_ADLocation = New Label()
        Label_ADLocation = New Label()
        OPT_ADStock = New Label()
        Label_ADStock = New Label()
        OPT_ADSecurity = New Label()
        Label_ADSecurity = New Label()
        FRM_AutoDestination = New GroupBox()
        Label_AD_DestinationToFile = New Label()
        OPT_AD_DestinationToFile = New Label()
        BTN_ADCommodityFilter = New Label()
        Label_ADCommodities = New Label()
        OPT_ADCommodities = New Label()
        BTN_DiscountMinus = New Label()
        BTN_DiscountPlus = New Label()
        Value_ADDiscount = New Label()
        Label_ADDiscount = New Label()
        OPT_ADDiscount = New Label()
        BTN_ProfitMinus = New Label()
        BTN_ProfitPlus = New Label()
        Value_ADProfit = New Label()
        Label_ADProfit = New Label()
        OPT_ADProfit = New Label()
        LB_AD = New CheckedListBox()
        BTN_ADFaction = New Label()
        Label_ADFaction = New Label()
        OPT_ADFaction = New Label()
        BTN_ADAllegiance = New Label()
        BTN_ADSecurity = New Label()
        Label_AD_Exploration = New Label()
        OPT_AD_Exploration = New Label()
        Label_AD_Missions = New Label()
        OPT_AD_Missions = New Label()
        BTN_ADEco = New Label()
        Label_ADEco = New Label()
        OPT_ADEco = New Label()
        Label_ADAllegiance = New Label()
        OPT_ADAllegiance = New Label()
        BTN_StockMinus = New Label()
        BTN_StockPlus = New Label()
        Value_ADStock = New Label()
        BTN_LocationMinus = New Label()
        BTN_LocationPlus = New Label()
        Value_ADLocation = New Label()
        BTN_StarMinus = New Label()
        BTN_StarPlus = New Label()
        Value_ADStar = New Label()
        BTN_PadMinus = New Label()
        BTN_PadPlus = New Label()
        Value_ADPad = New Label()
        FRM_EventReporter = New GroupBox()
        Label_ER_Message_Shop = New Label()
        OPT_ER_Message_Shop = New Label()
        Label_ER_Message_Scan = New Label()
        OPT_ER_Message_Scan = New Label()
        Label_ER_Message_Progress = New Label()
        OPT_ER_Message_Progress = New Label()
        Label_ER_Message_Missions = New Label()
        OPT_ER_Message_Mission = New Label()
        Label_ER_Message_Died = New Label()
        OPT_ER_Message_Died = New Label()
        Label_ER_Message_Status = New Label()
        OPT_ER_Message_Status = New Label()
        Label_ER_Message_Warnings = New Label()
        OPT_ER_Message_Warnings = New Label()
        Label_ER_Message_Damage = New Label()
        OPT_ER_Message_Damage = New Label()
        Label_ER_Message_Crew = New Label()
        OPT_ER_Message_Crew = New Label()
        Label_ER_Message_Cargo = New Label()
        OPT_ER_Message_Cargo = New Label()
        Label_ER_Message_Rewards = New Label()
        OPT_ER_Message_Rewards = New Label()
        Label_ER_Message_Sell = New Label()
        OPT_ER_Message_Sell = New Label()
        Label_ER_Message_Buy = New Label()
        OPT_ER_Message_Buy = New Label()
        Label_ER_Message_Restock = New Label()
        OPT_ER_Message_Restock = New Label()
        Label_ER_Message_Bounty = New Label()
        OPT_ER_Message_Bounty = New Label()
        Label5 = New Label()
        Label3 = New Label()
        Label_ER_Message_Error = New Label()
        OPT_ER_Message_Error = New Label()
        BTN_ERDelayMinus = New Label()
        BTN_ERDelayPlus = New Label()
        Value_ERDelay = New Label()
        Label_ERDelay = New Label()
        OPT_ERDelay = New Label()
        Label_ERActivate = New Label()
        OPT_ERActivate = New Label()
        Label_VELRELINVersion = New Label()
        FRM_Keybinds = New GroupBox()
        LB_KeySelect = New ListBox()
        KeyStr17 = New Label()
        KeyStr16 = New Label()
        KeyStr15 = New Label()
        KeyStr14 = New Label()
        KeyStr12 = New Label()
        KeyStr2 = New Label()
        KeyStr11 = New Label()
        KeyStr10 = New Label()
        KeyStr9 = New Label()
        KeyStr8 = New Label()
        KeyStr7 = New Label()
        KeyStr13 = New Label()
        KeyStr6 = New Label()
        KeyStr5 = New Label()
        KeyStr4 = New Label()
        KeyStr3 = New Label()
        KeyStr1 = New Label()
        KeyAct17 = New Label()
        KeyAct16 = New Label()
        KeyAct15 = New Label()
        KeyAct14 = New Label()
        KeyAct12 = New Label()
        KeyAct2 = New Label()
        KeyAct11 = New Label()
        KeyAct10 = New Label()
        KeyAct9 = New Label()
        KeyAct8 = New Label()
        KeyAct7 = New Label()
        KeyAct13 = New Label()
        KeyAct6 = New Label()
        KeyAct5 = New Label()
        KeyAct4 = New Label()
        KeyAct3 = New Label()
        KeyAct1 = New Label()
        CAT_Trade = New Label()
        CAT_Personal = New Label()
        CAT_Navigation = New Label()
        CAT_Databases = New Label()
        CAT_Camera = New Label()
        TXT_Keys = New Label()
        Label124 = New Label()
        TXT_Action = New Label()
        TXT_Category = New Label()
        CAT_Interface = New Label()
        ColorDialog3 = New ColorDialog()
        ColorDialog4 = New ColorDialog()
        ColorDialog5 = New ColorDialog()
        BTN_Wiki = New Label()
        BTN_Report = New Label()
        ToolTip1 = New ToolTip(components)
        FRM_General.SuspendLayout()
        FRM_Sound.SuspendLayout()
        CType(VolumeBar, ComponentModel.ISupportInitialize).BeginInit()
        FRM_Color.SuspendLayout()
        FRM_Online.SuspendLayout()
        CType(BTN_Relay_www, ComponentModel.ISupportInitialize).BeginInit()
        CType(Info_Relay, ComponentModel.ISupportInitialize).BeginInit()
        Panel_NorriVan.SuspendLayout()
        Switchpanel_Relay_RESOnOff.SuspendLayout()
        Switchpanel_Relay_UnknownStations.SuspendLayout()
        GroupBox_InfoSphere.SuspendLayout()
        CType(TrackBar_SphereTradeRadius, ComponentModel.ISupportInitialize).BeginInit()
        CType(TrackBar_TradeRadius, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTN_SwitchSelector, ComponentModel.ISupportInitialize).BeginInit()
        CType(TrackBar_SphereRadius, ComponentModel.ISupportInitialize).BeginInit()
        Switchpanel_Relay_DynCPU.SuspendLayout()
        Switchpanel_Relay_AttractionsNoYes.SuspendLayout()
        Switchpanel_Relay_VisitedSphere.SuspendLayout()
        Switchpanel_Relay_AutoManual.SuspendLayout()
        Switchpanel_Relay_OnOff.SuspendLayout()
        GroupBox1.SuspendLayout()
        FRM_System.SuspendLayout()
        CType(WaitForTest, ComponentModel.ISupportInitialize).BeginInit()
        CType(PIC_Mon3, ComponentModel.ISupportInitialize).BeginInit()
        CType(PIC_Mon2, ComponentModel.ISupportInitialize).BeginInit()
        CType(PIC_Mon1, ComponentModel.ISupportInitialize).BeginInit()
        CType(PIC_Mon5, ComponentModel.ISupportInitialize).BeginInit()
        CType(PIC_Mon4, ComponentModel.ISupportInitialize).BeginInit()
        FRM_Panel.SuspendLayout()
        FRM_AutoDestination.SuspendLayout()
        FRM_EventReporter.SuspendLayout()
        FRM_Keybinds.SuspendLayout()
        SuspendLayout()
        ' 
        ' BTN_Control
        ' 
        BTN_Control.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BTN_Control.BorderStyle = BorderStyle.FixedSingle
        BTN_Control.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_Control.ForeColor = Color.Black
        BTN_Control.Location = New Point(0, 0)
        BTN_Control.Margin = New Padding(4, 0, 4, 0)
        BTN_Control.Name = "BTN_Control"
        BTN_Control.Size = New Size(117, 19)
        BTN_Control.TabIndex = 420
        BTN_Control.Text = "CONTROL"
        BTN_Control.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Panel_info
        ' 
        Panel_info.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Panel_info.BorderStyle = BorderStyle.FixedSingle
        Panel_info.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Panel_info.ForeColor = Color.Black
        Panel_info.Location = New Point(409, 0)
        Panel_info.Margin = New Padding(4, 0, 4, 0)
        Panel_info.Name = "Panel_info"
        Panel_info.Size = New Size(160, 19)
        Panel_info.TabIndex = 417
        Panel_info.Text = "OPTIONS"
        Panel_info.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_Hide
        ' 
        BTN_Hide.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BTN_Hide.BorderStyle = BorderStyle.FixedSingle
        BTN_Hide.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_Hide.ForeColor = Color.Black
        BTN_Hide.Location = New Point(861, 0)
        BTN_Hide.Margin = New Padding(4, 0, 4, 0)
        BTN_Hide.Name = "BTN_Hide"
        BTN_Hide.Size = New Size(117, 19)
        BTN_Hide.TabIndex = 418
        BTN_Hide.Text = "HIDE"
        BTN_Hide.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Options_Border
        ' 
        Options_Border.BackColor = Color.Black
        Options_Border.BorderStyle = BorderStyle.FixedSingle
        Options_Border.Location = New Point(0, 19)
        Options_Border.Margin = New Padding(4, 0, 4, 0)
        Options_Border.Name = "Options_Border"
        Options_Border.Size = New Size(978, 512)
        Options_Border.TabIndex = 419
        ' 
        ' BTN_ConfigPanel
        ' 
        BTN_ConfigPanel.BackColor = Color.Black
        BTN_ConfigPanel.BorderStyle = BorderStyle.FixedSingle
        BTN_ConfigPanel.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_ConfigPanel.ForeColor = Color.White
        BTN_ConfigPanel.Location = New Point(12, 240)
        BTN_ConfigPanel.Name = "BTN_ConfigPanel"
        BTN_ConfigPanel.Size = New Size(200, 29)
        BTN_ConfigPanel.TabIndex = 421
        BTN_ConfigPanel.Text = "PANEL CONFIGURATION"
        BTN_ConfigPanel.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_AutoDestination
        ' 
        BTN_AutoDestination.BackColor = Color.Black
        BTN_AutoDestination.BorderStyle = BorderStyle.FixedSingle
        BTN_AutoDestination.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_AutoDestination.ForeColor = Color.White
        BTN_AutoDestination.Location = New Point(12, 280)
        BTN_AutoDestination.Name = "BTN_AutoDestination"
        BTN_AutoDestination.Size = New Size(200, 29)
        BTN_AutoDestination.TabIndex = 422
        BTN_AutoDestination.Text = "AUTO-DESTINATION"
        BTN_AutoDestination.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_Sound
        ' 
        BTN_Sound.BackColor = Color.Black
        BTN_Sound.BorderStyle = BorderStyle.FixedSingle
        BTN_Sound.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_Sound.ForeColor = Color.White
        BTN_Sound.Location = New Point(12, 80)
        BTN_Sound.Name = "BTN_Sound"
        BTN_Sound.Size = New Size(200, 29)
        BTN_Sound.TabIndex = 423
        BTN_Sound.Text = "SOUND"
        BTN_Sound.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_Online
        ' 
        BTN_Online.BackColor = Color.Black
        BTN_Online.BorderStyle = BorderStyle.FixedSingle
        BTN_Online.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_Online.ForeColor = Color.White
        BTN_Online.Location = New Point(12, 160)
        BTN_Online.Name = "BTN_Online"
        BTN_Online.Size = New Size(200, 29)
        BTN_Online.TabIndex = 424
        BTN_Online.Text = "ONLINE"
        BTN_Online.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_Color
        ' 
        BTN_Color.BackColor = Color.Black
        BTN_Color.BorderStyle = BorderStyle.FixedSingle
        BTN_Color.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_Color.ForeColor = Color.White
        BTN_Color.Location = New Point(12, 120)
        BTN_Color.Name = "BTN_Color"
        BTN_Color.Size = New Size(200, 29)
        BTN_Color.TabIndex = 425
        BTN_Color.Text = "COLOR"
        BTN_Color.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_Donate
        ' 
        BTN_Donate.BackColor = Color.Black
        BTN_Donate.BorderStyle = BorderStyle.FixedSingle
        BTN_Donate.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_Donate.ForeColor = Color.White
        BTN_Donate.Location = New Point(12, 440)
        BTN_Donate.Name = "BTN_Donate"
        BTN_Donate.Size = New Size(200, 29)
        BTN_Donate.TabIndex = 426
        BTN_Donate.Text = "DONATE"
        BTN_Donate.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_EventReporter
        ' 
        BTN_EventReporter.BackColor = Color.Black
        BTN_EventReporter.BorderStyle = BorderStyle.FixedSingle
        BTN_EventReporter.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_EventReporter.ForeColor = Color.White
        BTN_EventReporter.Location = New Point(12, 320)
        BTN_EventReporter.Name = "BTN_EventReporter"
        BTN_EventReporter.Size = New Size(200, 29)
        BTN_EventReporter.TabIndex = 427
        BTN_EventReporter.Text = "EVENT REPORTER"
        BTN_EventReporter.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_General
        ' 
        BTN_General.BackColor = Color.Black
        BTN_General.BorderStyle = BorderStyle.FixedSingle
        BTN_General.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_General.ForeColor = Color.White
        BTN_General.Location = New Point(12, 40)
        BTN_General.Name = "BTN_General"
        BTN_General.Size = New Size(200, 29)
        BTN_General.TabIndex = 428
        BTN_General.Text = "GENERAL"
        BTN_General.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_System
        ' 
        BTN_System.BackColor = Color.Black
        BTN_System.BorderStyle = BorderStyle.FixedSingle
        BTN_System.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_System.ForeColor = Color.White
        BTN_System.Location = New Point(12, 200)
        BTN_System.Name = "BTN_System"
        BTN_System.Size = New Size(200, 29)
        BTN_System.TabIndex = 429
        BTN_System.Text = "SYSTEM"
        BTN_System.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' OPT_ClockDisplay
        ' 
        OPT_ClockDisplay.BackColor = Color.Black
        OPT_ClockDisplay.BorderStyle = BorderStyle.FixedSingle
        OPT_ClockDisplay.Font = New Font("Sintony", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OPT_ClockDisplay.ForeColor = Color.Black
        OPT_ClockDisplay.Location = New Point(16, 109)
        OPT_ClockDisplay.Margin = New Padding(4, 0, 4, 0)
        OPT_ClockDisplay.Name = "OPT_ClockDisplay"
        OPT_ClockDisplay.RightToLeft = RightToLeft.Yes
        OPT_ClockDisplay.Size = New Size(14, 14)
        OPT_ClockDisplay.TabIndex = 456
        OPT_ClockDisplay.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label_ClockDisplay
        ' 
        Label_ClockDisplay.BackColor = Color.Black
        Label_ClockDisplay.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label_ClockDisplay.ForeColor = Color.White
        Label_ClockDisplay.Location = New Point(38, 105)
        Label_ClockDisplay.Margin = New Padding(4, 0, 4, 0)
        Label_ClockDisplay.Name = "Label_ClockDisplay"
        Label_ClockDisplay.Size = New Size(274, 23)
        Label_ClockDisplay.TabIndex = 455
        Label_ClockDisplay.Text = "DISPLAY CLOCK"
        Label_ClockDisplay.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' BTN_ResetSColor
        ' 
        BTN_ResetSColor.BackColor = Color.Black
        BTN_ResetSColor.BorderStyle = BorderStyle.FixedSingle
        BTN_ResetSColor.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_ResetSColor.ForeColor = Color.White
        BTN_ResetSColor.Location = New Point(380, 134)
        BTN_ResetSColor.Margin = New Padding(4, 0, 4, 0)
        BTN_ResetSColor.Name = "BTN_ResetSColor"
        BTN_ResetSColor.Size = New Size(220, 19)
        BTN_ResetSColor.TabIndex = 442
        BTN_ResetSColor.Text = "RESET"
        BTN_ResetSColor.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_ResetPColor
        ' 
        BTN_ResetPColor.BackColor = Color.Black
        BTN_ResetPColor.BorderStyle = BorderStyle.FixedSingle
        BTN_ResetPColor.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_ResetPColor.ForeColor = Color.White
        BTN_ResetPColor.Location = New Point(108, 134)
        BTN_ResetPColor.Margin = New Padding(4, 0, 4, 0)
        BTN_ResetPColor.Name = "BTN_ResetPColor"
        BTN_ResetPColor.Size = New Size(220, 19)
        BTN_ResetPColor.TabIndex = 441
        BTN_ResetPColor.Text = "RESET"
        BTN_ResetPColor.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_SColor
        ' 
        BTN_SColor.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        BTN_SColor.BorderStyle = BorderStyle.FixedSingle
        BTN_SColor.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_SColor.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BTN_SColor.Location = New Point(380, 56)
        BTN_SColor.Margin = New Padding(4, 0, 4, 0)
        BTN_SColor.Name = "BTN_SColor"
        BTN_SColor.Size = New Size(220, 32)
        BTN_SColor.TabIndex = 440
        BTN_SColor.Text = "CHANGE"
        BTN_SColor.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_PColor
        ' 
        BTN_PColor.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BTN_PColor.BorderStyle = BorderStyle.FixedSingle
        BTN_PColor.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_PColor.ForeColor = Color.Black
        BTN_PColor.Location = New Point(108, 56)
        BTN_PColor.Margin = New Padding(4, 0, 4, 0)
        BTN_PColor.Name = "BTN_PColor"
        BTN_PColor.Size = New Size(220, 30)
        BTN_PColor.TabIndex = 416
        BTN_PColor.Text = "CHANGE"
        BTN_PColor.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' OPT_Tooltip
        ' 
        OPT_Tooltip.BackColor = Color.Black
        OPT_Tooltip.BorderStyle = BorderStyle.FixedSingle
        OPT_Tooltip.Font = New Font("Sintony", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OPT_Tooltip.ForeColor = Color.Black
        OPT_Tooltip.Location = New Point(16, 189)
        OPT_Tooltip.Margin = New Padding(4, 0, 4, 0)
        OPT_Tooltip.Name = "OPT_Tooltip"
        OPT_Tooltip.Size = New Size(14, 14)
        OPT_Tooltip.TabIndex = 415
        OPT_Tooltip.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label_Tooltip
        ' 
        Label_Tooltip.BackColor = Color.Black
        Label_Tooltip.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label_Tooltip.ForeColor = Color.White
        Label_Tooltip.Location = New Point(38, 185)
        Label_Tooltip.Margin = New Padding(4, 0, 4, 0)
        Label_Tooltip.Name = "Label_Tooltip"
        Label_Tooltip.Size = New Size(267, 23)
        Label_Tooltip.TabIndex = 17
        Label_Tooltip.Text = "DISPLAY TOOLTIPS"
        Label_Tooltip.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' FRM_General
        ' 
        FRM_General.BackColor = Color.Black
        FRM_General.Controls.Add(Label_ClipboardBTNs)
        FRM_General.Controls.Add(OPT_ClipboardBTNs)
        FRM_General.Controls.Add(Label_ManualFocus)
        FRM_General.Controls.Add(OPT_ManualFocus)
        FRM_General.Controls.Add(OPT_ClockVisible)
        FRM_General.Controls.Add(Label_ClockVisible)
        FRM_General.Controls.Add(Label_RemoveBTNs)
        FRM_General.Controls.Add(OPT_RemoveBTNs)
        FRM_General.Controls.Add(Label4)
        FRM_General.Controls.Add(OPT_MainUI)
        FRM_General.Controls.Add(Label1)
        FRM_General.Controls.Add(Label2)
        FRM_General.Controls.Add(OPT_ClassicUI)
        FRM_General.Controls.Add(Label172)
        FRM_General.Controls.Add(Label_DailyBackup)
        FRM_General.Controls.Add(OPT_DailyBackup)
        FRM_General.Controls.Add(Label167)
        FRM_General.Controls.Add(Label_AutoHideUI)
        FRM_General.Controls.Add(OPT_AutoHideUI)
        FRM_General.Controls.Add(Label164)
        FRM_General.Controls.Add(Label_AutoConnect)
        FRM_General.Controls.Add(OPT_AutoConnect)
        FRM_General.Controls.Add(Label23)
        FRM_General.Controls.Add(Label_Quickstart)
        FRM_General.Controls.Add(OPT_Quickstart)
        FRM_General.Controls.Add(Label20)
        FRM_General.Controls.Add(Label_ExportStars)
        FRM_General.Controls.Add(OPT_ExportStars)
        FRM_General.Controls.Add(Label19)
        FRM_General.Controls.Add(OPT_Clock24H)
        FRM_General.Controls.Add(Label_Clock24H)
        FRM_General.Controls.Add(OPT_Clock12H)
        FRM_General.Controls.Add(Label_Clock12H)
        FRM_General.Controls.Add(OPT_ClockUTC)
        FRM_General.Controls.Add(Label_ClockUTC)
        FRM_General.Controls.Add(OPT_ClockLocal)
        FRM_General.Controls.Add(Label_ClockLocal)
        FRM_General.Controls.Add(Label_ClockDisplay)
        FRM_General.Controls.Add(OPT_ClockDisplay)
        FRM_General.Controls.Add(Label_Tooltip)
        FRM_General.Controls.Add(OPT_Tooltip)
        FRM_General.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        FRM_General.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        FRM_General.Location = New Point(225, 30)
        FRM_General.Name = "FRM_General"
        FRM_General.Size = New Size(733, 484)
        FRM_General.TabIndex = 432
        FRM_General.TabStop = False
        FRM_General.Text = " GENERAL "
        ' 
        ' Label_ClipboardBTNs
        ' 
        Label_ClipboardBTNs.BackColor = Color.Black
        Label_ClipboardBTNs.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label_ClipboardBTNs.ForeColor = Color.White
        Label_ClipboardBTNs.Location = New Point(389, 185)
        Label_ClipboardBTNs.Margin = New Padding(4, 0, 4, 0)
        Label_ClipboardBTNs.Name = "Label_ClipboardBTNs"
        Label_ClipboardBTNs.Size = New Size(267, 23)
        Label_ClipboardBTNs.TabIndex = 1347
        Label_ClipboardBTNs.Text = "DISPLAY TOOLTIPS"
        Label_ClipboardBTNs.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' OPT_ClipboardBTNs
        ' 
        OPT_ClipboardBTNs.BackColor = Color.Black
        OPT_ClipboardBTNs.BorderStyle = BorderStyle.FixedSingle
        OPT_ClipboardBTNs.Font = New Font("Sintony", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OPT_ClipboardBTNs.ForeColor = Color.Black
        OPT_ClipboardBTNs.Location = New Point(367, 189)
        OPT_ClipboardBTNs.Margin = New Padding(4, 0, 4, 0)
        OPT_ClipboardBTNs.Name = "OPT_ClipboardBTNs"
        OPT_ClipboardBTNs.Size = New Size(14, 14)
        OPT_ClipboardBTNs.TabIndex = 1348
        OPT_ClipboardBTNs.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label_ManualFocus
        ' 
        Label_ManualFocus.AutoEllipsis = True
        Label_ManualFocus.BackColor = Color.Black
        Label_ManualFocus.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label_ManualFocus.ForeColor = Color.White
        Label_ManualFocus.Location = New Point(412, 56)
        Label_ManualFocus.Margin = New Padding(4, 0, 4, 0)
        Label_ManualFocus.Name = "Label_ManualFocus"
        Label_ManualFocus.Size = New Size(300, 23)
        Label_ManualFocus.TabIndex = 1345
        Label_ManualFocus.Text = "ICON UI"
        Label_ManualFocus.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' OPT_ManualFocus
        ' 
        OPT_ManualFocus.BackColor = Color.Black
        OPT_ManualFocus.BorderStyle = BorderStyle.FixedSingle
        OPT_ManualFocus.Font = New Font("Sintony", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OPT_ManualFocus.ForeColor = Color.Black
        OPT_ManualFocus.Location = New Point(390, 60)
        OPT_ManualFocus.Margin = New Padding(4, 0, 4, 0)
        OPT_ManualFocus.Name = "OPT_ManualFocus"
        OPT_ManualFocus.Size = New Size(14, 14)
        OPT_ManualFocus.TabIndex = 1346
        OPT_ManualFocus.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' OPT_ClockVisible
        ' 
        OPT_ClockVisible.BackColor = Color.Black
        OPT_ClockVisible.BorderStyle = BorderStyle.FixedSingle
        OPT_ClockVisible.Font = New Font("Sintony", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OPT_ClockVisible.ForeColor = Color.Black
        OPT_ClockVisible.Location = New Point(472, 139)
        OPT_ClockVisible.Margin = New Padding(4, 0, 4, 0)
        OPT_ClockVisible.Name = "OPT_ClockVisible"
        OPT_ClockVisible.Size = New Size(14, 14)
        OPT_ClockVisible.TabIndex = 1344
        OPT_ClockVisible.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label_ClockVisible
        ' 
        Label_ClockVisible.BackColor = Color.Black
        Label_ClockVisible.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label_ClockVisible.ForeColor = Color.White
        Label_ClockVisible.Location = New Point(496, 135)
        Label_ClockVisible.Margin = New Padding(4, 0, 4, 0)
        Label_ClockVisible.Name = "Label_ClockVisible"
        Label_ClockVisible.Size = New Size(225, 23)
        Label_ClockVisible.TabIndex = 1343
        Label_ClockVisible.Text = "ALWAYS VISIBLE"
        Label_ClockVisible.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label_RemoveBTNs
        ' 
        Label_RemoveBTNs.AutoEllipsis = True
        Label_RemoveBTNs.BackColor = Color.Black
        Label_RemoveBTNs.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label_RemoveBTNs.ForeColor = Color.White
        Label_RemoveBTNs.Location = New Point(389, 26)
        Label_RemoveBTNs.Margin = New Padding(4, 0, 4, 0)
        Label_RemoveBTNs.Name = "Label_RemoveBTNs"
        Label_RemoveBTNs.Size = New Size(337, 23)
        Label_RemoveBTNs.TabIndex = 1341
        Label_RemoveBTNs.Text = "REMOVE UI BUTTONS ON FOCUS LOSS"
        Label_RemoveBTNs.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' OPT_RemoveBTNs
        ' 
        OPT_RemoveBTNs.BackColor = Color.Black
        OPT_RemoveBTNs.BorderStyle = BorderStyle.FixedSingle
        OPT_RemoveBTNs.Font = New Font("Sintony", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OPT_RemoveBTNs.ForeColor = Color.Black
        OPT_RemoveBTNs.Location = New Point(367, 30)
        OPT_RemoveBTNs.Margin = New Padding(4, 0, 4, 0)
        OPT_RemoveBTNs.Name = "OPT_RemoveBTNs"
        OPT_RemoveBTNs.Size = New Size(14, 14)
        OPT_RemoveBTNs.TabIndex = 1342
        OPT_RemoveBTNs.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label4
        ' 
        Label4.BackColor = Color.Black
        Label4.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label4.ForeColor = Color.White
        Label4.Location = New Point(206, 26)
        Label4.Margin = New Padding(4, 0, 4, 0)
        Label4.Name = "Label4"
        Label4.Size = New Size(121, 23)
        Label4.TabIndex = 1339
        Label4.Text = "ICON UI"
        Label4.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' OPT_MainUI
        ' 
        OPT_MainUI.BackColor = Color.Black
        OPT_MainUI.BorderStyle = BorderStyle.FixedSingle
        OPT_MainUI.Font = New Font("Sintony", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OPT_MainUI.ForeColor = Color.Black
        OPT_MainUI.Location = New Point(184, 30)
        OPT_MainUI.Margin = New Padding(4, 0, 4, 0)
        OPT_MainUI.Name = "OPT_MainUI"
        OPT_MainUI.Size = New Size(14, 14)
        OPT_MainUI.TabIndex = 1340
        OPT_MainUI.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label1
        ' 
        Label1.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label1.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label1.ForeColor = Color.White
        Label1.Location = New Point(14, 88)
        Label1.Name = "Label1"
        Label1.Size = New Size(706, 2)
        Label1.TabIndex = 1338
        Label1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label2
        ' 
        Label2.BackColor = Color.Black
        Label2.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label2.ForeColor = Color.White
        Label2.Location = New Point(38, 26)
        Label2.Margin = New Padding(4, 0, 4, 0)
        Label2.Name = "Label2"
        Label2.Size = New Size(121, 23)
        Label2.TabIndex = 1336
        Label2.Text = "TEXT UI"
        Label2.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' OPT_ClassicUI
        ' 
        OPT_ClassicUI.BackColor = Color.Black
        OPT_ClassicUI.BorderStyle = BorderStyle.FixedSingle
        OPT_ClassicUI.Font = New Font("Sintony", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        OPT_ClassicUI.ForeColor = Color.Black
        OPT_ClassicUI.Location = New Point(16, 30)
        OPT_ClassicUI.Margin = New Padding(4, 0, 4, 0)
        OPT_ClassicUI.Name = "OPT_ClassicUI"
        OPT_ClassicUI.Size = New Size(14, 14)
        OPT_ClassicUI.TabIndex = 1337
        OPT_ClassicUI.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label172
        ' 
        Label172.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label172.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label172.ForeColor = Color.White
        Label172.Location = New Point(14, 419)
        Label172.Name = "Label172"
        Label172.Size = New Size(706, 2)
        Label172.TabIndex = 1335
        Label172.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label_DailyBackup
        ' 
        Label_DailyBackup.BackColor = Color.Black
        Label_DailyBackup.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
