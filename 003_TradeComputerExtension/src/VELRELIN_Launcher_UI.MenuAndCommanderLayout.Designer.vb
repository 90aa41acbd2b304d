Partial Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Center_Logo = New System.Windows.Forms.PictureBox()
        Me.BTN_Commander = New System.Windows.Forms.Label()
        Me.BTN_Databases = New System.Windows.Forms.Label()
        Me.BTN_Extensions = New System.Windows.Forms.Label()
        Me.BTN_Settings = New System.Windows.Forms.Label()
        Me.BTN_Wiki = New System.Windows.Forms.Label()
        Me.BTN_Donate = New System.Windows.Forms.Label()
        Me.BTN_LaunchVELRELIN = New System.Windows.Forms.Label()
        Me.TXT_Version = New System.Windows.Forms.Label()
        Me.BTN_Forum = New System.Windows.Forms.Label()
        Me.Header = New System.Windows.Forms.Label()
        Me.BTN_Exit = New System.Windows.Forms.Label()
        Me.BTN_Min = New System.Windows.Forms.Label()
        Me.FRM_Commander = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TXT_CmdrGroup = New System.Windows.Forms.Label()
        Me.Value_ExplorerBar = New System.Windows.Forms.Label()
        Me.Value_ExplorerBarMax = New System.Windows.Forms.Label()
        Me.ValueP_ExplorerRank = New System.Windows.Forms.Label()
        Me.Value_ExplorerRank = New System.Windows.Forms.Label()
        Me.TXT_ExplorerRank = New System.Windows.Forms.Label()
        Me.Value_TradeBar = New System.Windows.Forms.Label()
        Me.Value_TradeBarMax = New System.Windows.Forms.Label()
        Me.ValueP_TradeRank = New System.Windows.Forms.Label()
        Me.Value_TradeRank = New System.Windows.Forms.Label()
        Me.TXT_TradeRank = New System.Windows.Forms.Label()
        Me.Value_CombatBar = New System.Windows.Forms.Label()
        Me.Value_CombatBarMax = New System.Windows.Forms.Label()
        Me.ValueP_CombatRank = New System.Windows.Forms.Label()
        Me.TXT_CommaderName = New System.Windows.Forms.Label()
        Me.Value_CombatRank = New System.Windows.Forms.Label()
        Me.TXT_CombatRank = New System.Windows.Forms.Label()
        Me.IMG_Player = New System.Windows.Forms.PictureBox()
        Me.Value_FuelStorage = New System.Windows.Forms.Label()
        Me.TXT_Pad = New System.Windows.Forms.Label()
        Me.Value_Pad = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Value_ShipType = New System.Windows.Forms.Label()
        Me.TXT_CurrentShip = New System.Windows.Forms.Label()
        Me.TXT_FuelStorage = New System.Windows.Forms.Label()
        Me.TXT_Cargo = New System.Windows.Forms.Label()
        Me.TXT_Size = New System.Windows.Forms.Label()
        Me.Value_ShipSize = New System.Windows.Forms.Label()
        Me.Value_CargoSize = New System.Windows.Forms.Label()
        Me.ShipPic = New System.Windows.Forms.PictureBox()
        Me.Value_JL_Unladen = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Crew8 = New System.Windows.Forms.Label()
        Me.Crew4 = New System.Windows.Forms.Label()
        Me.Crew7 = New System.Windows.Forms.Label()
        Me.Crew6 = New System.Windows.Forms.Label()
        Me.Crew5 = New System.Windows.Forms.Label()
        Me.Crew3 = New System.Windows.Forms.Label()
        Me.Crew2 = New System.Windows.Forms.Label()
        Me.Crew1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TXT_Balance = New System.Windows.Forms.Label()
        Me.TXT_Cash = New System.Windows.Forms.Label()
        Me.Value_Cash = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TXT_Value = New System.Windows.Forms.Label()
        Me.Value_ShipValue = New System.Windows.Forms.Label()
        Me.TXT_Ships = New System.Windows.Forms.Label()
        Me.Value_Ships = New System.Windows.Forms.Label()
        Me.FRM_Databases = New System.Windows.Forms.Panel()
        Me.BTN_Repair = New System.Windows.Forms.Label()
        Me.BTN_Verify = New System.Windows.Forms.Label()
        Me.BTN_Reset = New System.Windows.Forms.Label()
        Me.BTN_Transfer = New System.Windows.Forms.Label()
        Me.STA_History = New System.Windows.Forms.Label()
        Me.ENT_History = New System.Windows.Forms.Label()
        Me.TXT_HistoryFile = New System.Windows.Forms.Label()
        Me.TXT_History = New System.Windows.Forms.Label()
        Me.CHK_History = New System.Windows.Forms.Label()
        Me.STA_Missions = New System.Windows.Forms.Label()
        Me.ENT_Missions = New System.Windows.Forms.Label()
        Me.TXT_MissionsFile = New System.Windows.Forms.Label()
        Me.TXT_Missions = New System.Windows.Forms.Label()
        Me.CHK_Missions = New System.Windows.Forms.Label()
        Me.STA_Factions = New System.Windows.Forms.Label()
        Me.ENT_Factions = New System.Windows.Forms.Label()
        Me.TXT_FactionsFile = New System.Windows.Forms.Label()
        Me.STA_Cartography = New System.Windows.Forms.Label()
        Me.ENT_Cartography = New System.Windows.Forms.Label()
        Me.TXT_CartographyFile = New System.Windows.Forms.Label()
        Me.TXT_Factions = New System.Windows.Forms.Label()
        Me.CHK_Factions = New System.Windows.Forms.Label()
        Me.CHK_Cartography = New System.Windows.Forms.Label()
        Me.TXT_Cartography = New System.Windows.Forms.Label()
        Me.DB_indicator = New System.Windows.Forms.PictureBox()
        Me.STA_Panel = New System.Windows.Forms.Label()
        Me.ENT_Panel = New System.Windows.Forms.Label()
        Me.TXT_PanelFile = New System.Windows.Forms.Label()
        Me.TXT_Panel = New System.Windows.Forms.Label()
        Me.STA_Wares = New System.Windows.Forms.Label()
        Me.STA_Bookmarks = New System.Windows.Forms.Label()
        Me.ENT_Wares = New System.Windows.Forms.Label()
        Me.ENT_Bookmarks = New System.Windows.Forms.Label()
        Me.TXT_WaresFile = New System.Windows.Forms.Label()
        Me.TXT_Wares = New System.Windows.Forms.Label()
        Me.TXT_BookmarksFile = New System.Windows.Forms.Label()
        Me.TXT_Bookmarks = New System.Windows.Forms.Label()
        Me.CHK_Panel = New System.Windows.Forms.Label()
        Me.CHK_Bookmarks = New System.Windows.Forms.Label()
        Me.CHK_Wares = New System.Windows.Forms.Label()
        Me.STA_Cmdrs = New System.Windows.Forms.Label()
        Me.ENT_Cmdrs = New System.Windows.Forms.Label()
        Me.TXT_CmdrsFile = New System.Windows.Forms.Label()
        Me.TXT_Cmdrs = New System.Windows.Forms.Label()
        Me.STA_Logbook = New System.Windows.Forms.Label()
        Me.ENT_Logbook = New System.Windows.Forms.Label()
        Me.TXT_LogbookFile = New System.Windows.Forms.Label()
        Me.TXT_Logbook = New System.Windows.Forms.Label()
        Me.CHK_Cmdrs = New System.Windows.Forms.Label()
        Me.CHK_Logbook = New System.Windows.Forms.Label()
        Me.STA_Locations = New System.Windows.Forms.Label()
        Me.STA_UMarkets = New System.Windows.Forms.Label()
        Me.ENT_Locations = New System.Windows.Forms.Label()
        Me.ENT_UMarkets = New System.Windows.Forms.Label()
        Me.TXT_LocationsFile = New System.Windows.Forms.Label()
        Me.TXT_Locations = New System.Windows.Forms.Label()
        Me.TXT_UMarketsFile = New System.Windows.Forms.Label()
        Me.TXT_UMarkets = New System.Windows.Forms.Label()
        Me.STA_Markets = New System.Windows.Forms.Label()
        Me.CHK_UMarkets = New System.Windows.Forms.Label()
        Me.CHK_Locations = New System.Windows.Forms.Label()
        Me.STA_Stars = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ENT_Markets = New System.Windows.Forms.Label()
        Me.ENT_Stars = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CHK_Stars = New System.Windows.Forms.Label()
        Me.CHK_Markets = New System.Windows.Forms.Label()
        Me.CHK_All = New System.Windows.Forms.Label()
        Me.TXT_Database = New System.Windows.Forms.Label()
        Me.TXT_MarketsFile = New System.Windows.Forms.Label()
        Me.TXT_Markets = New System.Windows.Forms.Label()
        Me.TXT_StarsFile = New System.Windows.Forms.Label()
        Me.TXT_Stars = New System.Windows.Forms.Label()
        Me.STA_Routes = New System.Windows.Forms.Label()
        Me.ENT_Routes = New System.Windows.Forms.Label()
        Me.TXT_RoutesFolder = New System.Windows.Forms.Label()
        Me.TXT_Routes = New System.Windows.Forms.Label()
        Me.CHK_Routes = New System.Windows.Forms.Label()
        Me.STA_CartoPics = New System.Windows.Forms.Label()
        Me.ENT_CartoPics = New System.Windows.Forms.Label()
        Me.TXT_CartoPicsFolder = New System.Windows.Forms.Label()
        Me.TXT_CartoPics = New System.Windows.Forms.Label()
        Me.CHK_CartoPics = New System.Windows.Forms.Label()
        Me.STA_Backups = New System.Windows.Forms.Label()
        Me.ENT_Backups = New System.Windows.Forms.Label()
        Me.TXT_BackupsFolder = New System.Windows.Forms.Label()
        Me.TXT_Backups = New System.Windows.Forms.Label()
        Me.CHK_Backups = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.BTN_Delete = New System.Windows.Forms.Label()
        Me.BTN_Restore = New System.Windows.Forms.Label()
        Me.BTN_Create = New System.Windows.Forms.Label()
        Me.BTN_Report = New System.Windows.Forms.Label()
        Me.FRM_Extensions = New System.Windows.Forms.Panel()
        Me.Value_EDMC_Status = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Value_EDMC_Path = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Value_EDMC_Version = New System.Windows.Forms.Label()
        Me.BTN_EDMC_Download = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TB_Values = New System.Windows.Forms.TextBox()
        Me.StandbyGif = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.WARN_Commander = New System.Windows.Forms.PictureBox()
        Me.WARN_Extensions = New System.Windows.Forms.PictureBox()
        Me.WARN_Settings = New System.Windows.Forms.PictureBox()
        Me.EDMC_Standby = New System.Windows.Forms.PictureBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Value_ElitePath = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Value_EliteVersion = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Value_EliteLogs = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Value_EliteJournals = New System.Windows.Forms.Label()
        Me.BTN_EliteAutoDetect = New System.Windows.Forms.Label()
        Me.BTN_EliteLogs = New System.Windows.Forms.Label()
        Me.BTN_EliteJournals = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Value_VELRELINLang = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Value_VELRELINFont = New System.Windows.Forms.Label()
        Me.TXT_TextSample10 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Value_VELRELINUsage = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Value_EliteLogVerbose = New System.Windows.Forms.Label()
        Me.LB_Selection = New System.Windows.Forms.ListBox()
        Me.FRM_Settings = New System.Windows.Forms.Panel()
        Me.OPT_IconUI_On = New System.Windows.Forms.Label()
        Me.OPT_IconUI_Off = New System.Windows.Forms.Label()
        Me.OPT_Label_IconUI = New System.Windows.Forms.Label()
        Me.OPT_Tooltips_On = New System.Windows.Forms.Label()
        Me.OPT_Tooltips_Off = New System.Windows.Forms.Label()
        Me.OPT_Label_Tooltips = New System.Windows.Forms.Label()
        Me.OPT_Sound_On = New System.Windows.Forms.Label()
        Me.OPT_Sound_Off = New System.Windows.Forms.Label()
        Me.OPT_Label_Sound = New System.Windows.Forms.Label()
        Me.OPT_Backup_On = New System.Windows.Forms.Label()
        Me.OPT_Backup_Off = New System.Windows.Forms.Label()
        Me.OPT_Label_Backup = New System.Windows.Forms.Label()
        Me.OPT_Summary_On = New System.Windows.Forms.Label()
        Me.OPT_Summary_Off = New System.Windows.Forms.Label()
        Me.OPT_Label_Summary = New System.Windows.Forms.Label()
        Me.OPT_Waypoint_On = New System.Windows.Forms.Label()
        Me.OPT_Waypoint_Off = New System.Windows.Forms.Label()
        Me.OPT_Label_Waypoint = New System.Windows.Forms.Label()
        Me.OPT_Cargo_On = New System.Windows.Forms.Label()
        Me.OPT_Cargo_Off = New System.Windows.Forms.Label()
        Me.OPT_Label_Cargo = New System.Windows.Forms.Label()
        Me.OPT_Minimap_On = New System.Windows.Forms.Label()
        Me.OPT_Minimap_Off = New System.Windows.Forms.Label()
        Me.OPT_Label_Minimap = New System.Windows.Forms.Label()
        Me.OPT_Camera_On = New System.Windows.Forms.Label()
        Me.OPT_Camera_Off = New System.Windows.Forms.Label()
        Me.OPT_Label_Camera = New System.Windows.Forms.Label()
        Me.OPT_MultiPanels_On = New System.Windows.Forms.Label()
        Me.OPT_MultiPanels_Off = New System.Windows.Forms.Label()
        Me.OPT_Label_MultiPanels = New System.Windows.Forms.Label()
        Me.OPT_Reporter_On = New System.Windows.Forms.Label()
        Me.OPT_Reporter_Off = New System.Windows.Forms.Label()
        Me.OPT_Label_Reporter = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.FRM_Keyboard = New System.Windows.Forms.Panel()
        Me.KeyStr18 = New System.Windows.Forms.Label()
        Me.KeyStr17 = New System.Windows.Forms.Label()
        Me.KeyStr16 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.KeyStr15 = New System.Windows.Forms.Label()
        Me.KeyStr14 = New System.Windows.Forms.Label()
        Me.KeyStr12 = New System.Windows.Forms.Label()
        Me.KeyStr2 = New System.Windows.Forms.Label()
        Me.KeyStr11 = New System.Windows.Forms.Label()
        Me.KeyStr10 = New System.Windows.Forms.Label()
        Me.KeyStr9 = New System.Windows.Forms.Label()
        Me.KeyStr8 = New System.Windows.Forms.Label()
        Me.KeyStr7 = New System.Windows.Forms.Label()
        Me.KeyStr13 = New System.Windows.Forms.Label()
        Me.KeyStr6 = New System.Windows.Forms.Label()
        Me.KeyStr5 = New System.Windows.Forms.Label()
        Me.KeyStr4 = New System.Windows.Forms.Label()
        Me.KeyStr3 = New System.Windows.Forms.Label()
        Me.KeyStr1 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.CAT_Interface = New System.Windows.Forms.Label()
        Me.CAT_Camera = New System.Windows.Forms.Label()
        Me.CAT_Trade = New System.Windows.Forms.Label()
        Me.CAT_Personal = New System.Windows.Forms.Label()
        Me.CAT_Navigation = New System.Windows.Forms.Label()
        Me.CAT_Databases = New System.Windows.Forms.Label()
        Me.KeyAct18 = New System.Windows.Forms.Label()
        Me.KeyAct17 = New System.Windows.Forms.Label()
        Me.KeyAct16 = New System.Windows.Forms.Label()
        Me.KeyAct15 = New System.Windows.Forms.Label()
        Me.KeyAct14 = New System.Windows.Forms.Label()
        Me.KeyAct12 = New System.Windows.Forms.Label()
        Me.KeyAct2 = New System.Windows.Forms.Label()
        Me.KeyAct11 = New System.Windows.Forms.Label()
        Me.KeyAct10 = New System.Windows.Forms.Label()
        Me.KeyAct9 = New System.Windows.Forms.Label()
        Me.KeyAct8 = New System.Windows.Forms.Label()
        Me.KeyAct7 = New System.Windows.Forms.Label()
        Me.KeyAct13 = New System.Windows.Forms.Label()
        Me.KeyAct6 = New System.Windows.Forms.Label()
        Me.KeyAct5 = New System.Windows.Forms.Label()
        Me.KeyAct4 = New System.Windows.Forms.Label()
        Me.KeyAct3 = New System.Windows.Forms.Label()
        Me.KeyAct1 = New System.Windows.Forms.Label()
        Me.BTN_Keyboard = New System.Windows.Forms.Label()
        Me.LB_SelectKeys = New System.Windows.Forms.ListBox()
        Me.KeyAct19 = New System.Windows.Forms.Label()
        Me.KeyStr19 = New System.Windows.Forms.Label()
        Me.Value_DisplayMode = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.OPT_AutoLog_On = New System.Windows.Forms.Label()
        Me.OPT_AutoLog_Off = New System.Windows.Forms.Label()
        Me.OPT_Label_AutoLog = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.EDDB_Progressbar = New System.Windows.Forms.ProgressBar()
        Me.TXT_EDDB_Process = New System.Windows.Forms.Label()
        Me.TXT_TimeLeft = New System.Windows.Forms.Label()
        Me.TXT_NewVersionAvailable = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.AutoUpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Downloadbar = New System.Windows.Forms.ProgressBar()
        Me.OPT_ScanProtocol_On = New System.Windows.Forms.Label()
        Me.OPT_ScanProtocol_Off = New System.Windows.Forms.Label()
        Me.OPT_Label_ScanProtocol = New System.Windows.Forms.Label()
        Me.BTN_AllJournals = New System.Windows.Forms.Label()
        Me.BTN_SingleJournal = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.JournalScanList = New System.Windows.Forms.ListBox()
        Me.Value_LastFileScanned = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.STA_Explorations = New System.Windows.Forms.Label()
        Me.ENT_Explorations = New System.Windows.Forms.Label()
        Me.TXT_ExplorationsFile = New System.Windows.Forms.Label()
        Me.CHK_Explorations = New System.Windows.Forms.Label()
        Me.TXT_Explorations = New System.Windows.Forms.Label()
        Me.Panel_Changelog = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.BTN_Changelog = New System.Windows.Forms.Label()
        Me.LB_Log = New System.Windows.Forms.RichTextBox()
        Me.Panel_NorriVan = New System.Windows.Forms.Panel()
        Me.Label_Service = New System.Windows.Forms.Label()
        Me.WARN_Database = New System.Windows.Forms.PictureBox()
        Me.Panel_ProgressBar = New System.Windows.Forms.Panel()
        Me.TXT_Percent = New System.Windows.Forms.Label()
        Me.TXT_TimeRun = New System.Windows.Forms.Label()
        Me.BTN_StartService = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TXT_Update_Automatic = New System.Windows.Forms.Label()
        Me.TXT_Update_Manual = New System.Windows.Forms.Label()
        Me.Label_UpdateManagement = New System.Windows.Forms.Label()
        Me.TXT_UpdateAllInSphere = New System.Windows.Forms.Label()
        Me.TXT_Update_VisitedOnly = New System.Windows.Forms.Label()
        Me.Label_UpdateMarkets = New System.Windows.Forms.Label()
        Me.TXT_RelayService_On = New System.Windows.Forms.Label()
        Me.TXT_RelayService_Off = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TXT_Status = New System.Windows.Forms.Label()
        Me.Label_Beta = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label_DynamicCores = New System.Windows.Forms.Label()
        Me.TXT_POI_All = New System.Windows.Forms.Label()
        Me.TXT_POI_Off = New System.Windows.Forms.Label()
        Me.Label_POI = New System.Windows.Forms.Label()
        Me.BTN_SetGameLanguage = New System.Windows.Forms.Label()
        Me.BTN_TraySetup = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Info_EDMC = New System.Windows.Forms.PictureBox()
        Me.Info_Relay = New System.Windows.Forms.PictureBox()
        Me.BTN_EDMC_www = New System.Windows.Forms.PictureBox()
        Me.BTN_Relay_www = New System.Windows.Forms.PictureBox()
        Me.Switch_Relay_OnOff = New System.Windows.Forms.Label()
        Me.Switchpanel_Relay_OnOff = New System.Windows.Forms.Panel()
        Me.Relay_Highlight = New System.Windows.Forms.Label()
        Me.Switchpanel_Relay_AutoManual = New System.Windows.Forms.Panel()
        Me.Switch_Relay_AutoManual = New System.Windows.Forms.Label()
        Me.Switchpanel_Relay_VisitedSphere = New System.Windows.Forms.Panel()
        Me.Switch_Relay_VisitedSphere = New System.Windows.Forms.Label()
        Me.Switchpanel_Relay_AttractionsNoYes = New System.Windows.Forms.Panel()
        Me.Switch_Relay_AttractionsNoYes = New System.Windows.Forms.Label()
        Me.Switchpanel_Relay_DynCPU = New System.Windows.Forms.Panel()
        Me.Switch_Relay_DynCPU = New System.Windows.Forms.Label()
        Me.TXT_DynCPU_On = New System.Windows.Forms.Label()
        Me.TXT_DynCPU_Off = New System.Windows.Forms.Label()
        Me.GroupBox_InfoSphere = New System.Windows.Forms.GroupBox()
        Me.TrackBar_SphereTradeRadius = New System.Windows.Forms.TrackBar()
        Me.Label_SphereRange = New System.Windows.Forms.Label()
        Me.Label_SphereCenter = New System.Windows.Forms.Label()
        Me.Label_TradeRange = New System.Windows.Forms.Label()
        Me.BTN_SwitchSelector = New System.Windows.Forms.PictureBox()
        Me.TrackBar_TradeRadius = New System.Windows.Forms.TrackBar()
        Me.TrackBar_SphereRadius = New System.Windows.Forms.TrackBar()
        Me.Value_TradeRange = New System.Windows.Forms.Label()
        Me.Value_SphereRange = New System.Windows.Forms.Label()
        Me.Value_CenterStarSystem = New System.Windows.Forms.Label()
        Me.Label_Efficiency = New System.Windows.Forms.Label()
        Me.CB_TradeEff = New System.Windows.Forms.ComboBox()
        Me.BTN_ImportLog = New System.Windows.Forms.Label()
        Me.EDMC_OptLabelPlayerData = New System.Windows.Forms.Label()
        Me.EDMC_OptPlayerData = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.EDMC_OptLabelOutfittingData = New System.Windows.Forms.Label()
        Me.EDMC_OptOutfittingData = New System.Windows.Forms.Label()
        Me.EDMC_OptLabelShipyardData = New System.Windows.Forms.Label()
        Me.EDMC_OptShipyardData = New System.Windows.Forms.Label()
        Me.EDMC_OptLabelHangarData = New System.Windows.Forms.Label()
        Me.EDMC_OptHangarData = New System.Windows.Forms.Label()
        Me.EDMC_OptLabelShipData = New System.Windows.Forms.Label()
        Me.EDMC_OptShipData = New System.Windows.Forms.Label()
        Me.EDMC_OptLabelCommodityData = New System.Windows.Forms.Label()
        Me.EDMC_OptCommodityData = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.EDMC_OptEDDN = New System.Windows.Forms.Label()
        Me.Switchpanel_EDMC_OnOff = New System.Windows.Forms.Panel()
        Me.Switch_EDMC_OnOff = New System.Windows.Forms.Label()
        Me.TXT_EDMCService_On = New System.Windows.Forms.Label()
        Me.TXT_EDMCService_Off = New System.Windows.Forms.Label()
        Me.Switchpanel_Relay_UnknownStations = New System.Windows.Forms.Panel()
        Me.Switch_Relay_UnknownStations = New System.Windows.Forms.Label()
        Me.TXT_UnknownStations_Yes = New System.Windows.Forms.Label()
        Me.TXT_UnknownStations_No = New System.Windows.Forms.Label()
        Me.Label_UnknownStations = New System.Windows.Forms.Label()
        Me.Switchpanel_Relay_RESOnOff = New System.Windows.Forms.Panel()
        Me.Switch_Relay_RESOnOff = New System.Windows.Forms.Label()
        Me.TXT_RES_On = New System.Windows.Forms.Label()
        Me.TXT_RES_Off = New System.Windows.Forms.Label()
        Me.Label_RES = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RELAY_OptLogFile = New System.Windows.Forms.Label()
        CType(Me.Center_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Commander.SuspendLayout()
        CType(Me.IMG_Player, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShipPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Databases.SuspendLayout()
        CType(Me.DB_indicator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Extensions.SuspendLayout()
        CType(Me.StandbyGif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WARN_Commander, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WARN_Extensions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WARN_Settings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EDMC_Standby, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Settings.SuspendLayout()
        Me.FRM_Keyboard.SuspendLayout()
        Me.Panel_Changelog.SuspendLayout()
        Me.Panel_NorriVan.SuspendLayout()
        CType(Me.WARN_Database, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ProgressBar.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Info_EDMC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_Relay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_EDMC_www, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Relay_www, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Switchpanel_Relay_OnOff.SuspendLayout()
        Me.Switchpanel_Relay_AutoManual.SuspendLayout()
        Me.Switchpanel_Relay_VisitedSphere.SuspendLayout()
        Me.Switchpanel_Relay_AttractionsNoYes.SuspendLayout()
        Me.Switchpanel_Relay_DynCPU.SuspendLayout()
        Me.GroupBox_InfoSphere.SuspendLayout()
        CType(Me.TrackBar_SphereTradeRadius, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_SwitchSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_TradeRadius, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_SphereRadius, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Switchpanel_EDMC_OnOff.SuspendLayout()
        Me.Switchpanel_Relay_UnknownStations.SuspendLayout()
        Me.Switchpanel_Relay_RESOnOff.SuspendLayout()
        Me.SuspendLayout()
        '
        'BTN_Commander
        '
        Me.BTN_Commander.BackColor = System.Drawing.Color.Black
        Me.BTN_Commander.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Commander.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Commander.ForeColor = System.Drawing.Color.White
        Me.BTN_Commander.Location = New System.Drawing.Point(15, 167)
        Me.BTN_Commander.Name = "BTN_Commander"
        Me.BTN_Commander.Size = New System.Drawing.Size(200, 40)
        Me.BTN_Commander.TabIndex = 1401
        Me.BTN_Commander.Text = "COMMANDER"
        Me.BTN_Commander.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Databases
        '
        Me.BTN_Databases.BackColor = System.Drawing.Color.Black
        Me.BTN_Databases.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Databases.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Databases.ForeColor = System.Drawing.Color.White
        Me.BTN_Databases.Location = New System.Drawing.Point(15, 217)
        Me.BTN_Databases.Name = "BTN_Databases"
        Me.BTN_Databases.Size = New System.Drawing.Size(200, 40)
        Me.BTN_Databases.TabIndex = 1402
        Me.BTN_Databases.Text = "DATABASES"
        Me.BTN_Databases.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Extensions
        '
        Me.BTN_Extensions.BackColor = System.Drawing.Color.Black
        Me.BTN_Extensions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Extensions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Extensions.ForeColor = System.Drawing.Color.White
        Me.BTN_Extensions.Location = New System.Drawing.Point(15, 267)
        Me.BTN_Extensions.Name = "BTN_Extensions"
        Me.BTN_Extensions.Size = New System.Drawing.Size(200, 40)
        Me.BTN_Extensions.TabIndex = 1403
        Me.BTN_Extensions.Text = "EXTENSIONS"
        Me.BTN_Extensions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Settings
        '
        Me.BTN_Settings.BackColor = System.Drawing.Color.Black
        Me.BTN_Settings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Settings.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Settings.ForeColor = System.Drawing.Color.White
        Me.BTN_Settings.Location = New System.Drawing.Point(15, 317)
        Me.BTN_Settings.Name = "BTN_Settings"
        Me.BTN_Settings.Size = New System.Drawing.Size(200, 40)
        Me.BTN_Settings.TabIndex = 1404
        Me.BTN_Settings.Text = "SETTINGS"
        Me.BTN_Settings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Wiki
        '
        Me.BTN_Wiki.BackColor = System.Drawing.Color.Black
        Me.BTN_Wiki.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Wiki.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Wiki.ForeColor = System.Drawing.Color.White
        Me.BTN_Wiki.Location = New System.Drawing.Point(15, 417)
        Me.BTN_Wiki.Name = "BTN_Wiki"
        Me.BTN_Wiki.Size = New System.Drawing.Size(200, 40)
        Me.BTN_Wiki.TabIndex = 1405
        Me.BTN_Wiki.Text = "WIKI"
        Me.BTN_Wiki.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Donate
        '
        Me.BTN_Donate.BackColor = System.Drawing.Color.Black
        Me.BTN_Donate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Donate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Donate.ForeColor = System.Drawing.Color.White
        Me.BTN_Donate.Location = New System.Drawing.Point(15, 467)
        Me.BTN_Donate.Name = "BTN_Donate"
        Me.BTN_Donate.Size = New System.Drawing.Size(200, 40)
        Me.BTN_Donate.TabIndex = 1406
        Me.BTN_Donate.Text = "DONATE"
        Me.BTN_Donate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_LaunchVELRELIN
        '
        Me.BTN_LaunchVELRELIN.BackColor = System.Drawing.Color.Black
        Me.BTN_LaunchVELRELIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_LaunchVELRELIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_LaunchVELRELIN.ForeColor = System.Drawing.Color.White
        Me.BTN_LaunchVELRELIN.Location = New System.Drawing.Point(15, 677)
        Me.BTN_LaunchVELRELIN.Name = "BTN_LaunchVELRELIN"
        Me.BTN_LaunchVELRELIN.Size = New System.Drawing.Size(200, 66)
        Me.BTN_LaunchVELRELIN.TabIndex = 1407
        Me.BTN_LaunchVELRELIN.Text = "LAUNCH"
        Me.BTN_LaunchVELRELIN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Version
        '
        Me.TXT_Version.BackColor = System.Drawing.Color.Black
        Me.TXT_Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Version.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Version.Location = New System.Drawing.Point(15, 746)
        Me.TXT_Version.Name = "TXT_Version"
        Me.TXT_Version.Size = New System.Drawing.Size(200, 20)
        Me.TXT_Version.TabIndex = 1408
        Me.TXT_Version.Text = ""
        Me.TXT_Version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Forum
        '
        Me.BTN_Forum.BackColor = System.Drawing.Color.Black
        Me.BTN_Forum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Forum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Forum.ForeColor = System.Drawing.Color.White
        Me.BTN_Forum.Location = New System.Drawing.Point(15, 517)
        Me.BTN_Forum.Name = "BTN_Forum"
        Me.BTN_Forum.Size = New System.Drawing.Size(200, 40)
        Me.BTN_Forum.TabIndex = 1409
        Me.BTN_Forum.Text = "FORUM"
        Me.BTN_Forum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Header
        '
        Me.Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Header.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Header.Location = New System.Drawing.Point(0, 0)
        Me.Header.Name = "Header"
        Me.Header.Size = New System.Drawing.Size(965, 30)
        Me.Header.TabIndex = 1410
        Me.Header.Text = "VELRELIN LAUNCHER"
        Me.Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Exit
        '
        Me.BTN_Exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Exit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Exit.Location = New System.Drawing.Point(995, 0)
        Me.BTN_Exit.Name = "BTN_Exit"
        Me.BTN_Exit.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Exit.TabIndex = 1411
        Me.BTN_Exit.Text = "X"
        Me.BTN_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Min
        '
        Me.BTN_Min.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Min.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Min.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Min.Location = New System.Drawing.Point(965, 0)
        Me.BTN_Min.Name = "BTN_Min"
        Me.BTN_Min.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Min.TabIndex = 1412
        Me.BTN_Min.Text = "_"
        Me.BTN_Min.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Commander
        '
        Me.FRM_Commander.Controls.Add(Me.Value_Ships)
        Me.FRM_Commander.Controls.Add(Me.TXT_Ships)
        Me.FRM_Commander.Controls.Add(Me.Value_ShipValue)
        Me.FRM_Commander.Controls.Add(Me.TXT_Value)
        Me.FRM_Commander.Controls.Add(Me.Label79)
        Me.FRM_Commander.Controls.Add(Me.Value_Cash)
        Me.FRM_Commander.Controls.Add(Me.TXT_Cash)
        Me.FRM_Commander.Controls.Add(Me.TXT_Balance)
        Me.FRM_Commander.Controls.Add(Me.Label77)
        Me.FRM_Commander.Controls.Add(Me.Label65)
        Me.FRM_Commander.Controls.Add(Me.Label2)
        Me.FRM_Commander.Controls.Add(Me.Label1)
        Me.FRM_Commander.Controls.Add(Me.Crew1)
        Me.FRM_Commander.Controls.Add(Me.Crew2)
        Me.FRM_Commander.Controls.Add(Me.Crew3)
        Me.FRM_Commander.Controls.Add(Me.Crew5)
        Me.FRM_Commander.Controls.Add(Me.Crew6)
        Me.FRM_Commander.Controls.Add(Me.Crew7)
        Me.FRM_Commander.Controls.Add(Me.Crew4)
        Me.FRM_Commander.Controls.Add(Me.Crew8)
        Me.FRM_Commander.Controls.Add(Me.Label3)
        Me.FRM_Commander.Controls.Add(Me.Value_JL_Unladen)
        Me.FRM_Commander.Controls.Add(Me.ShipPic)
        Me.FRM_Commander.Controls.Add(Me.Value_CargoSize)
        Me.FRM_Commander.Controls.Add(Me.Value_ShipSize)
        Me.FRM_Commander.Controls.Add(Me.TXT_Size)
        Me.FRM_Commander.Controls.Add(Me.TXT_Cargo)
        Me.FRM_Commander.Controls.Add(Me.TXT_FuelStorage)
        Me.FRM_Commander.Controls.Add(Me.TXT_CurrentShip)
        Me.FRM_Commander.Controls.Add(Me.Value_ShipType)
        Me.FRM_Commander.Controls.Add(Me.Label69)
        Me.FRM_Commander.Controls.Add(Me.Value_Pad)
        Me.FRM_Commander.Controls.Add(Me.TXT_Pad)
        Me.FRM_Commander.Controls.Add(Me.Value_FuelStorage)
        Me.FRM_Commander.Controls.Add(Me.IMG_Player)
        Me.FRM_Commander.Controls.Add(Me.TXT_CombatRank)
        Me.FRM_Commander.Controls.Add(Me.Value_CombatRank)
        Me.FRM_Commander.Controls.Add(Me.TXT_CommaderName)
        Me.FRM_Commander.Controls.Add(Me.ValueP_CombatRank)
        Me.FRM_Commander.Controls.Add(Me.Value_CombatBarMax)
        Me.FRM_Commander.Controls.Add(Me.Value_CombatBar)
        Me.FRM_Commander.Controls.Add(Me.TXT_TradeRank)
        Me.FRM_Commander.Controls.Add(Me.Value_TradeRank)
        Me.FRM_Commander.Controls.Add(Me.ValueP_TradeRank)
        Me.FRM_Commander.Controls.Add(Me.Value_TradeBarMax)
        Me.FRM_Commander.Controls.Add(Me.Value_TradeBar)
        Me.FRM_Commander.Controls.Add(Me.TXT_ExplorerRank)
        Me.FRM_Commander.Controls.Add(Me.Value_ExplorerRank)
        Me.FRM_Commander.Controls.Add(Me.ValueP_ExplorerRank)
        Me.FRM_Commander.Controls.Add(Me.Value_ExplorerBarMax)
        Me.FRM_Commander.Controls.Add(Me.Value_ExplorerBar)
        Me.FRM_Commander.Controls.Add(Me.TXT_CmdrGroup)
        Me.FRM_Commander.Controls.Add(Me.Label17)
        Me.FRM_Commander.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Commander.Location = New System.Drawing.Point(231, 34)
        Me.FRM_Commander.Name = "FRM_Commander"
        Me.FRM_Commander.Size = New System.Drawing.Size(778, 711)
        Me.FRM_Commander.TabIndex = 1419
        '
        'Value_FuelStorage
        '
        Me.Value_FuelStorage.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FuelStorage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FuelStorage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FuelStorage.Location = New System.Drawing.Point(266, 452)
        Me.Value_FuelStorage.Name = "Value_FuelStorage"
        Me.Value_FuelStorage.Size = New System.Drawing.Size(219, 22)
        Me.Value_FuelStorage.TabIndex = 1413
        Me.Value_FuelStorage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Pad
        '
        Me.TXT_Pad.AutoEllipsis = True
        Me.TXT_Pad.BackColor = System.Drawing.Color.Black
        Me.TXT_Pad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Pad.ForeColor = System.Drawing.Color.White
        Me.TXT_Pad.Location = New System.Drawing.Point(12, 422)
        Me.TXT_Pad.Name = "TXT_Pad"
        Me.TXT_Pad.Size = New System.Drawing.Size(237, 22)
        Me.TXT_Pad.TabIndex = 1414
        Me.TXT_Pad.Text = "LANDING PAD"
        Me.TXT_Pad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_JL_Unladen
        '
        Me.Value_JL_Unladen.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_JL_Unladen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_JL_Unladen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_JL_Unladen.Location = New System.Drawing.Point(266, 482)
        Me.Value_JL_Unladen.Name = "Value_JL_Unladen"
        Me.Value_JL_Unladen.Size = New System.Drawing.Size(219, 22)
        Me.Value_JL_Unladen.TabIndex = 1415
        Me.Value_JL_Unladen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 482)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(237, 22)
        Me.Label3.TabIndex = 1416
        Me.Label3.Text = "JUMP RANGE (UNLADEN)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Crew8
        '
        Me.Crew8.AutoEllipsis = True
        Me.Crew8.BackColor = System.Drawing.Color.Black
        Me.Crew8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Crew8.ForeColor = System.Drawing.Color.White
        Me.Crew8.Location = New System.Drawing.Point(400, 624)
        Me.Crew8.Name = "Crew8"
        Me.Crew8.Size = New System.Drawing.Size(362, 22)
        Me.Crew8.TabIndex = 1417
        Me.Crew8.Text = ""
        Me.Crew8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Crew4
        '
        Me.Crew4.AutoEllipsis = True
        Me.Crew4.BackColor = System.Drawing.Color.Black
        Me.Crew4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Crew4.ForeColor = System.Drawing.Color.White
        Me.Crew4.Location = New System.Drawing.Point(28, 624)
        Me.Crew4.Name = "Crew4"
        Me.Crew4.Size = New System.Drawing.Size(362, 22)
        Me.Crew4.TabIndex = 1418
        Me.Crew4.Text = ""
        Me.Crew4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Crew7
        '
        Me.Crew7.AutoEllipsis = True
        Me.Crew7.BackColor = System.Drawing.Color.Black
        Me.Crew7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Crew7.ForeColor = System.Drawing.Color.White
        Me.Crew7.Location = New System.Drawing.Point(400, 600)
        Me.Crew7.Name = "Crew7"
        Me.Crew7.Size = New System.Drawing.Size(362, 22)
        Me.Crew7.TabIndex = 1419
        Me.Crew7.Text = ""
        Me.Crew7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Crew6
        '
        Me.Crew6.AutoEllipsis = True
        Me.Crew6.BackColor = System.Drawing.Color.Black
        Me.Crew6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Crew6.ForeColor = System.Drawing.Color.White
        Me.Crew6.Location = New System.Drawing.Point(400, 576)
        Me.Crew6.Name = "Crew6"
        Me.Crew6.Size = New System.Drawing.Size(362, 22)
        Me.Crew6.TabIndex = 1420
        Me.Crew6.Text = ""
        Me.Crew6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Crew5
        '
        Me.Crew5.AutoEllipsis = True
        Me.Crew5.BackColor = System.Drawing.Color.Black
        Me.Crew5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Crew5.ForeColor = System.Drawing.Color.White
        Me.Crew5.Location = New System.Drawing.Point(400, 552)
        Me.Crew5.Name = "Crew5"
        Me.Crew5.Size = New System.Drawing.Size(362, 22)
        Me.Crew5.TabIndex = 1421
        Me.Crew5.Text = ""
        Me.Crew5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Crew3
        '
        Me.Crew3.AutoEllipsis = True
        Me.Crew3.BackColor = System.Drawing.Color.Black
        Me.Crew3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Crew3.ForeColor = System.Drawing.Color.White
        Me.Crew3.Location = New System.Drawing.Point(28, 600)
        Me.Crew3.Name = "Crew3"
        Me.Crew3.Size = New System.Drawing.Size(362, 22)
        Me.Crew3.TabIndex = 1422
        Me.Crew3.Text = ""
        Me.Crew3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Crew2
        '
        Me.Crew2.AutoEllipsis = True
        Me.Crew2.BackColor = System.Drawing.Color.Black
        Me.Crew2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Crew2.ForeColor = System.Drawing.Color.White
        Me.Crew2.Location = New System.Drawing.Point(28, 576)
        Me.Crew2.Name = "Crew2"
        Me.Crew2.Size = New System.Drawing.Size(362, 22)
        Me.Crew2.TabIndex = 1423
        Me.Crew2.Text = ""
        Me.Crew2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Crew1
        '
        Me.Crew1.AutoEllipsis = True
        Me.Crew1.BackColor = System.Drawing.Color.Black
        Me.Crew1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Crew1.ForeColor = System.Drawing.Color.White
        Me.Crew1.Location = New System.Drawing.Point(28, 552)
        Me.Crew1.Name = "Crew1"
        Me.Crew1.Size = New System.Drawing.Size(362, 22)
        Me.Crew1.TabIndex = 1424
        Me.Crew1.Text = ""
        Me.Crew1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 546)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(750, 2)
        Me.Label1.TabIndex = 1425
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(11, 517)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(291, 29)
        Me.Label2.TabIndex = 1426
        Me.Label2.Text = "HIRED CREW"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label65.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(12, 678)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(750, 2)
        Me.Label65.TabIndex = 1427
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label77.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(258, 684)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(2, 22)
        Me.Label77.TabIndex = 1428
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Balance
        '
        Me.TXT_Balance.BackColor = System.Drawing.Color.Black
        Me.TXT_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Balance.ForeColor = System.Drawing.Color.White
        Me.TXT_Balance.Location = New System.Drawing.Point(11, 649)
        Me.TXT_Balance.Name = "TXT_Balance"
        Me.TXT_Balance.Size = New System.Drawing.Size(291, 29)
        Me.TXT_Balance.TabIndex = 1429
        Me.TXT_Balance.Text = "CREDIT BALANCE"
        Me.TXT_Balance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Cash
        '
        Me.TXT_Cash.AutoEllipsis = True
        Me.TXT_Cash.BackColor = System.Drawing.Color.Black
        Me.TXT_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Cash.ForeColor = System.Drawing.Color.White
        Me.TXT_Cash.Location = New System.Drawing.Point(12, 684)
        Me.TXT_Cash.Name = "TXT_Cash"
        Me.TXT_Cash.Size = New System.Drawing.Size(110, 22)
        Me.TXT_Cash.TabIndex = 1430
        Me.TXT_Cash.Text = "CREDITS"
        Me.TXT_Cash.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Cash
        '
        Me.Value_Cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Cash.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Cash.Location = New System.Drawing.Point(124, 684)
        Me.Value_Cash.Name = "Value_Cash"
        Me.Value_Cash.Size = New System.Drawing.Size(130, 22)
        Me.Value_Cash.TabIndex = 1431
        Me.Value_Cash.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label79.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(512, 684)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(2, 22)
        Me.Label79.TabIndex = 1432
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Value
        '
        Me.TXT_Value.AutoEllipsis = True
        Me.TXT_Value.BackColor = System.Drawing.Color.Black
        Me.TXT_Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Value.ForeColor = System.Drawing.Color.White
        Me.TXT_Value.Location = New System.Drawing.Point(266, 684)
        Me.TXT_Value.Name = "TXT_Value"
        Me.TXT_Value.Size = New System.Drawing.Size(110, 22)
        Me.TXT_Value.TabIndex = 1433
        Me.TXT_Value.Text = "SHIP VALUE"
        Me.TXT_Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ShipValue
        '
        Me.Value_ShipValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_ShipValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_ShipValue.Location = New System.Drawing.Point(378, 684)
        Me.Value_ShipValue.Name = "Value_ShipValue"
        Me.Value_ShipValue.Size = New System.Drawing.Size(130, 22)
        Me.Value_ShipValue.TabIndex = 1434
        Me.Value_ShipValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Ships
        '
        Me.TXT_Ships.AutoEllipsis = True
        Me.TXT_Ships.BackColor = System.Drawing.Color.Black
        Me.TXT_Ships.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Ships.ForeColor = System.Drawing.Color.White
        Me.TXT_Ships.Location = New System.Drawing.Point(520, 684)
        Me.TXT_Ships.Name = "TXT_Ships"
        Me.TXT_Ships.Size = New System.Drawing.Size(110, 22)
        Me.TXT_Ships.TabIndex = 1435
        Me.TXT_Ships.Text = "SHIPS"
        Me.TXT_Ships.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Ships
        '
        Me.Value_Ships.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Ships.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Ships.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Ships.Location = New System.Drawing.Point(632, 684)
        Me.Value_Ships.Name = "Value_Ships"
        Me.Value_Ships.Size = New System.Drawing.Size(130, 22)
        Me.Value_Ships.TabIndex = 1436
        Me.Value_Ships.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Pad
        '
        Me.Value_Pad.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Pad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Pad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Pad.Location = New System.Drawing.Point(266, 422)
        Me.FRM_Databases.Controls.Add(Me.Label13)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()

    End Sub

End Class
