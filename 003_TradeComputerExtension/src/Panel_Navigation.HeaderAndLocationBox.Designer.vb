Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Navigation))
        Me.SS_Back6 = New System.Windows.Forms.Label()
        Me.SS_Back5 = New System.Windows.Forms.Label()
        Me.SS_Back4 = New System.Windows.Forms.Label()
        Me.SS_Back3 = New System.Windows.Forms.Label()
        Me.SS_Back2 = New System.Windows.Forms.Label()
        Me.SS_Back1 = New System.Windows.Forms.Label()
        Me.PictureNavigation = New System.Windows.Forms.PictureBox()
        Me.FRM_FilterMarkets = New System.Windows.Forms.Panel()
        Me.BTN_TM_ClearFilter = New System.Windows.Forms.Label()
        Me.Value_TMF_JumpRangeOnly = New System.Windows.Forms.Label()
        Me.TXT_TMF_VisitedOnly = New System.Windows.Forms.Label()
        Me.CBX_TMF_VisitedOnly = New System.Windows.Forms.Label()
        Me.TXT_TMF_HasNote = New System.Windows.Forms.Label()
        Me.CBX_TMF_HasNote = New System.Windows.Forms.Label()
        Me.PIC_TMF_Standby = New System.Windows.Forms.PictureBox()
        Me.Value_TMF_JumpRange = New System.Windows.Forms.Label()
        Me.TXT_TMF_JumpRange = New System.Windows.Forms.Label()
        Me.Value_TMF_TradeRange = New System.Windows.Forms.Label()
        Me.TXT_TMF_TradeRange = New System.Windows.Forms.Label()
        Me.LB_FilterMarkets = New System.Windows.Forms.ListBox()
        Me.BTN_TMF_JumpDec_WD3 = New System.Windows.Forms.Label()
        Me.BTN_TMF_JumpInc_WD3 = New System.Windows.Forms.Label()
        Me.TXT_TMF_JumpRangeOnly = New System.Windows.Forms.Label()
        Me.CBX_TMF_JumpRangeOnly = New System.Windows.Forms.Label()
        Me.TXT_TMF_HasHangar = New System.Windows.Forms.Label()
        Me.CBX_TMF_HasHangar = New System.Windows.Forms.Label()
        Me.Clear_TMF_Note_WD0 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Value_TMF_Note = New System.Windows.Forms.Label()
        Me.TXT_TMF_Note = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Clear_TMF_Update_WD0 = New System.Windows.Forms.Label()
        Me.Value_TMF_Update = New System.Windows.Forms.Label()
        Me.TXT_TMF_Update = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Clear_TMF_Allegiance_WD0 = New System.Windows.Forms.Label()
        Me.Value_TMF_Allegiance = New System.Windows.Forms.Label()
        Me.TXT_TMF_Allegiance = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Clear_TMF_DistanceLS_WD0 = New System.Windows.Forms.Label()
        Me.Value_TMF_DistanceLS = New System.Windows.Forms.Label()
        Me.TXT_TMF_DistanceLS = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Clear_TMF_Service_WD0 = New System.Windows.Forms.Label()
        Me.Value_TMF_Service = New System.Windows.Forms.Label()
        Me.TXT_TMF_Service = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TXT_TMF_HasRare = New System.Windows.Forms.Label()
        Me.CBX_TMF_HasRare = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Clear_TMF_Economy_WD0 = New System.Windows.Forms.Label()
        Me.Value_TMF_Economy = New System.Windows.Forms.Label()
        Me.TXT_TMF_Economy = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Clear_TMF_FactionState_WD0 = New System.Windows.Forms.Label()
        Me.Value_TMF_FactionState = New System.Windows.Forms.Label()
        Me.TXT_TMF_FactionState = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Clear_TMF_FactionName_WD0 = New System.Windows.Forms.Label()
        Me.Value_TMF_FactionName = New System.Windows.Forms.Label()
        Me.TXT_TMF_FactionName = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Clear_TMF_StationType_WD0 = New System.Windows.Forms.Label()
        Me.Value_TMF_StationType = New System.Windows.Forms.Label()
        Me.TXT_TMF_StationType = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Clear_TMF_StarName_WD0 = New System.Windows.Forms.Label()
        Me.Value_TMF_StarName = New System.Windows.Forms.Label()
        Me.TXT_TMF_StarName = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.TB_FilterMarkets = New System.Windows.Forms.TextBox()
        Me.Clear_TMF_MarketName_WD0 = New System.Windows.Forms.Label()
        Me.Value_TMF_MarketName = New System.Windows.Forms.Label()
        Me.TXT_TMF_MarketName = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.FRM_FilterLocations = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Clear_SLF_PlanetName_WD0 = New System.Windows.Forms.Label()
        Me.Value_SLF_PlanetName = New System.Windows.Forms.Label()
        Me.TXT_SLF_PlanetName = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TXT_SLF_SpaceOnly = New System.Windows.Forms.Label()
        Me.CBX_SLF_SpaceOnly = New System.Windows.Forms.Label()
        Me.LB_FilterLocations = New System.Windows.Forms.ListBox()
        Me.BTN_SLF_ClearFilter = New System.Windows.Forms.Label()
        Me.Value_SLF_JumpRangeOnly = New System.Windows.Forms.Label()
        Me.TXT_SLF_PlanetaryOnly = New System.Windows.Forms.Label()
        Me.CBX_SLF_PlanetaryOnly = New System.Windows.Forms.Label()
        Me.TXT_SLF_HasNotes = New System.Windows.Forms.Label()
        Me.CBX_SLF_HasNotes = New System.Windows.Forms.Label()
        Me.PIC_SLF_Standby = New System.Windows.Forms.PictureBox()
        Me.Value_SLF_JumpRange = New System.Windows.Forms.Label()
        Me.TXT_SLF_JumpRange = New System.Windows.Forms.Label()
        Me.Value_SLF_TradeRange = New System.Windows.Forms.Label()
        Me.TXT_SLF_TradeRange = New System.Windows.Forms.Label()
        Me.BTN_SLF_JumpDec_WD3 = New System.Windows.Forms.Label()
        Me.BTN_SLF_JumpInc_WD3 = New System.Windows.Forms.Label()
        Me.TXT_SLF_JumpRangeOnly = New System.Windows.Forms.Label()
        Me.CBX_SLF_JumpRangeOnly = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Clear_SLF_LocNote_WD0 = New System.Windows.Forms.Label()
        Me.Value_SLF_LocNote = New System.Windows.Forms.Label()
        Me.TXT_SLF_LocNote = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Clear_SLF_Security_WD0 = New System.Windows.Forms.Label()
        Me.Value_SLF_Security = New System.Windows.Forms.Label()
        Me.TXT_SLF_Security = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Clear_SLF_Type_WD0 = New System.Windows.Forms.Label()
        Me.Value_SLF_Type = New System.Windows.Forms.Label()
        Me.TXT_SLF_Type = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Clear_SLF_SystemName_WD0 = New System.Windows.Forms.Label()
        Me.Value_SLF_SystemName = New System.Windows.Forms.Label()
        Me.TXT_SLF_SystemName = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.TB_FilterLocations = New System.Windows.Forms.TextBox()
        Me.Clear_SLF_LocName_WD0 = New System.Windows.Forms.Label()
        Me.Value_SLF_LocName = New System.Windows.Forms.Label()
        Me.TXT_SLF_LocName = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.FRM_SSD_Location.SuspendLayout()
        CType(Me.SSD_Service1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_Service3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_Service6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_Service5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_Service4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_Service2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_Service7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_LOC_Faction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_SSD_Notes.SuspendLayout()
        Me.FRM_Markets.SuspendLayout()
        CType(Me.MD_ICO11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_ICO10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_ICO9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_ICO8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_ICO7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_ICO6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_ICO5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_ICO4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_ICO3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_ICO2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_ICO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Allegiance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_FilterMarkets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_MDD.SuspendLayout()
        CType(Me.MDD_Pic_Illegal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_BTN_SetBookmark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_BTN_SetDestination, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_MDD_Imports.SuspendLayout()
        Me.FRM_MDD_Notes.SuspendLayout()
        Me.FRM_MDD_Exports.SuspendLayout()
        Me.FRM_MDD_Outfitting.SuspendLayout()
        Me.FRM_MDD_Shipyard.SuspendLayout()
        Me.FRM_Locations.SuspendLayout()
        CType(Me.BTN_FilterLocations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_SLD_Notes.SuspendLayout()
        Me.FRM_Logbook.SuspendLayout()
        Me.FRM_Logbook_Notes.SuspendLayout()
        Me.FRM_RGD_Systems.SuspendLayout()
        Me.FRM_RGD_Market.SuspendLayout()
        Me.FRM_RGD_Location.SuspendLayout()
        Me.FRM_SSD.SuspendLayout()
        CType(Me.SSD_Pic_Standby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_PIC_Allegiance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_BTN_SetBookmark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_BTN_SetRegionCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_BTN_SetDestination, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_PIC_Star, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_PIC_Loc9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_PIC_Loc8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_PIC_Loc7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_PIC_Loc6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_PIC_Loc5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_PIC_Loc4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_PIC_Loc3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_PIC_Loc2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_PIC_Loc1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_SLD.SuspendLayout()
        CType(Me.SLD_BTN_SetBookmark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SLD_BTN_SetDestination, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_FilterStarSystems.SuspendLayout()
        CType(Me.PIC_SSF_Standby, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_StarSystems.SuspendLayout()
        CType(Me.SRT_SS_Locations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS_PIC_All11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS_PIC_All10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS_PIC_All9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS_PIC_All8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS_PIC_All7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS_PIC_All6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS_PIC_All5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS_PIC_All4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS_PIC_All3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS_PIC_All2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS_PIC_All1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS_PIC_Allegiance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_FilterSystems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureNavigation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_FilterMarkets.SuspendLayout()
        CType(Me.PIC_TMF_Standby, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_FilterLocations.SuspendLayout()
        CType(Me.PIC_SLF_Standby, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Info
        '
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(494, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(227, 19)
        Me.Panel_Info.TabIndex = 1096
        Me.Panel_Info.Text = "NAVIGATION"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Options_Border
        '
        Me.Options_Border.BackColor = System.Drawing.Color.Black
        Me.Options_Border.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Options_Border.Location = New System.Drawing.Point(0, 19)
        Me.Options_Border.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Options_Border.Name = "Options_Border"
        Me.Options_Border.Size = New System.Drawing.Size(1215, 858)
        Me.Options_Border.TabIndex = 1095
        '
        'TXT_DisplayMode
        '
        Me.TXT_DisplayMode.BackColor = System.Drawing.Color.Black
        Me.TXT_DisplayMode.Font = New System.Drawing.Font("Sintony", 16.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_DisplayMode.ForeColor = System.Drawing.Color.White
        Me.TXT_DisplayMode.Location = New System.Drawing.Point(143, 33)
        Me.TXT_DisplayMode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_DisplayMode.Name = "TXT_DisplayMode"
        Me.TXT_DisplayMode.Size = New System.Drawing.Size(591, 35)
        Me.TXT_DisplayMode.TabIndex = 1141
        Me.TXT_DisplayMode.Text = "DISPLAY MODE"
        Me.TXT_DisplayMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_MarketPlaces
        '
        Me.BTN_MarketPlaces.AutoEllipsis = True
        Me.BTN_MarketPlaces.BackColor = System.Drawing.Color.Black
        Me.BTN_MarketPlaces.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_MarketPlaces.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MarketPlaces.ForeColor = System.Drawing.Color.White
        Me.BTN_MarketPlaces.Location = New System.Drawing.Point(359, 76)
        Me.BTN_MarketPlaces.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_MarketPlaces.Name = "BTN_MarketPlaces"
        Me.BTN_MarketPlaces.Size = New System.Drawing.Size(204, 29)
        Me.BTN_MarketPlaces.TabIndex = 1191
        Me.BTN_MarketPlaces.Text = "MARKET PLACES"
        Me.BTN_MarketPlaces.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_StarSystems
        '
        Me.BTN_StarSystems.AutoEllipsis = True
        Me.BTN_StarSystems.BackColor = System.Drawing.Color.Black
        Me.BTN_StarSystems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_StarSystems.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_StarSystems.ForeColor = System.Drawing.Color.White
        Me.BTN_StarSystems.Location = New System.Drawing.Point(147, 76)
        Me.BTN_StarSystems.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_StarSystems.Name = "BTN_StarSystems"
        Me.BTN_StarSystems.Size = New System.Drawing.Size(204, 29)
        Me.BTN_StarSystems.TabIndex = 1190
        Me.BTN_StarSystems.Text = "STAR SYSTEMS"
        Me.BTN_StarSystems.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Locations
        '
        Me.BTN_Locations.AutoEllipsis = True
        Me.BTN_Locations.BackColor = System.Drawing.Color.Black
        Me.BTN_Locations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Locations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Locations.ForeColor = System.Drawing.Color.White
        Me.BTN_Locations.Location = New System.Drawing.Point(571, 76)
        Me.BTN_Locations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Locations.Name = "BTN_Locations"
        Me.BTN_Locations.Size = New System.Drawing.Size(204, 29)
        Me.BTN_Locations.TabIndex = 1192
        Me.BTN_Locations.Text = "STORED LOCATIONS"
        Me.BTN_Locations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_BTN_SSNSave
        '
        Me.SSD_BTN_SSNSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_BTN_SSNSave.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_BTN_SSNSave.ForeColor = System.Drawing.Color.Black
        Me.SSD_BTN_SSNSave.Location = New System.Drawing.Point(6, 295)
        Me.SSD_BTN_SSNSave.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_BTN_SSNSave.Name = "SSD_BTN_SSNSave"
        Me.SSD_BTN_SSNSave.Size = New System.Drawing.Size(322, 20)
        Me.SSD_BTN_SSNSave.TabIndex = 158
        Me.SSD_BTN_SSNSave.Text = "SAVE CHANGES"
        Me.SSD_BTN_SSNSave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 149)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1185, 3)
        Me.Label1.TabIndex = 1196
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Listing
        '
        Me.TXT_Listing.BackColor = System.Drawing.Color.Black
        Me.TXT_Listing.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Listing.ForeColor = System.Drawing.Color.White
        Me.TXT_Listing.Location = New System.Drawing.Point(13, 123)
        Me.TXT_Listing.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Listing.Name = "TXT_Listing"
        Me.TXT_Listing.Size = New System.Drawing.Size(631, 29)
        Me.TXT_Listing.TabIndex = 1195
        Me.TXT_Listing.Text = "STORED STAR SYSTEM CATALOG"
        Me.TXT_Listing.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Hide
        '
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(1086, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(129, 19)
        Me.BTN_Hide.TabIndex = 1206
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(12, 541)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(1187, 3)
        Me.Label10.TabIndex = 1208
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Summary
        '
        Me.TXT_Summary.BackColor = System.Drawing.Color.Black
        Me.TXT_Summary.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Summary.ForeColor = System.Drawing.Color.White
        Me.TXT_Summary.Location = New System.Drawing.Point(12, 515)
        Me.TXT_Summary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Summary.Name = "TXT_Summary"
        Me.TXT_Summary.Size = New System.Drawing.Size(592, 29)
        Me.TXT_Summary.TabIndex = 1207
        Me.TXT_Summary.Text = "STAR SYSTEM SUMMARY"
        Me.TXT_Summary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_SSD_Location
        '
        Me.FRM_SSD_Location.BackColor = System.Drawing.Color.Black
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_Service1)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_Service3)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_LOC_Value_Row5)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_Service6)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_TXT_LOC_Row6)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_Service5)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_LOC_Value_Row4)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_Service4)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_Head_Loc_Notes)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_Service2)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_BTN_LNSave)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_Service7)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_LOC_Notes)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_TXT_LOC_Row5)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_TXT_LOC_Row4)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_LOC_Value_Row3)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_TXT_LOC_Row3)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_LOC_Value_Row2)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_TXT_LOC_Row2)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_LOC_Value_Row1)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_TXT_LOC_Row1)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_LOC_Faction)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_Head_Loc_Details)
        Me.FRM_SSD_Location.Controls.Add(Me.SSD_Location_close)
        Me.FRM_SSD_Location.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_SSD_Location.Location = New System.Drawing.Point(862, 541)
        Me.FRM_SSD_Location.Name = "FRM_SSD_Location"
        Me.FRM_SSD_Location.Size = New System.Drawing.Size(338, 322)
        Me.FRM_SSD_Location.TabIndex = 30
        Me.FRM_SSD_Location.TabStop = False
        Me.FRM_SSD_Location.Visible = False
        '
        'SSD_Service1
        '
        Me.SSD_Service1.BackColor = System.Drawing.Color.Black
        Me.SSD_Service1.Location = New System.Drawing.Point(85, 165)
        Me.SSD_Service1.Name = "SSD_Service1"
        Me.SSD_Service1.Size = New System.Drawing.Size(30, 30)
        Me.SSD_Service1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_Service1.TabIndex = 1962
        Me.SSD_Service1.TabStop = False
        '
        'SSD_Service3
        '
        Me.SSD_Service3.BackColor = System.Drawing.Color.Black
        Me.SSD_Service3.Location = New System.Drawing.Point(157, 165)
        Me.SSD_Service3.Name = "SSD_Service3"
        Me.SSD_Service3.Size = New System.Drawing.Size(30, 30)
        Me.SSD_Service3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_Service3.TabIndex = 1961
        Me.SSD_Service3.TabStop = False
        '
        'SSD_LOC_Value_Row5
        '
        Me.SSD_LOC_Value_Row5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_LOC_Value_Row5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_LOC_Value_Row5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_LOC_Value_Row5.Location = New System.Drawing.Point(121, 140)
        Me.SSD_LOC_Value_Row5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_LOC_Value_Row5.Name = "SSD_LOC_Value_Row5"
        Me.SSD_LOC_Value_Row5.Size = New System.Drawing.Size(127, 20)
        Me.SSD_LOC_Value_Row5.TabIndex = 1221
        Me.SSD_LOC_Value_Row5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Service6
        '
        Me.SSD_Service6.BackColor = System.Drawing.Color.Black
        Me.SSD_Service6.Location = New System.Drawing.Point(265, 165)
        Me.SSD_Service6.Name = "SSD_Service6"
        Me.SSD_Service6.Size = New System.Drawing.Size(30, 30)
        Me.SSD_Service6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_Service6.TabIndex = 1966
        Me.SSD_Service6.TabStop = False
        '
        'SSD_TXT_LOC_Row6
        '
        Me.SSD_TXT_LOC_Row6.AutoEllipsis = True
        Me.SSD_TXT_LOC_Row6.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_LOC_Row6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_LOC_Row6.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_LOC_Row6.Location = New System.Drawing.Point(7, 164)
        Me.SSD_TXT_LOC_Row6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_LOC_Row6.Name = "SSD_TXT_LOC_Row6"
        Me.SSD_TXT_LOC_Row6.Size = New System.Drawing.Size(80, 20)
        Me.SSD_TXT_LOC_Row6.TabIndex = 1318
        Me.SSD_TXT_LOC_Row6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Service5
        '
        Me.SSD_Service5.BackColor = System.Drawing.Color.Black
        Me.SSD_Service5.Location = New System.Drawing.Point(229, 165)
        Me.SSD_Service5.Name = "SSD_Service5"
        Me.SSD_Service5.Size = New System.Drawing.Size(30, 30)
        Me.SSD_Service5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_Service5.TabIndex = 1965
        Me.SSD_Service5.TabStop = False
        '
        'SSD_LOC_Value_Row4
        '
        Me.SSD_LOC_Value_Row4.AutoEllipsis = True
        Me.SSD_LOC_Value_Row4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_LOC_Value_Row4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_LOC_Value_Row4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_LOC_Value_Row4.Location = New System.Drawing.Point(121, 116)
        Me.SSD_LOC_Value_Row4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_LOC_Value_Row4.Name = "SSD_LOC_Value_Row4"
        Me.SSD_LOC_Value_Row4.Size = New System.Drawing.Size(127, 20)
        Me.SSD_LOC_Value_Row4.TabIndex = 1219
        Me.SSD_LOC_Value_Row4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Service4
        '
        Me.SSD_Service4.BackColor = System.Drawing.Color.Black
        Me.SSD_Service4.Location = New System.Drawing.Point(193, 165)
        Me.SSD_Service4.Name = "SSD_Service4"
        Me.SSD_Service4.Size = New System.Drawing.Size(30, 30)
        Me.SSD_Service4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_Service4.TabIndex = 1964
        Me.SSD_Service4.TabStop = False
        '
        'SSD_Head_Loc_Notes
        '
        Me.SSD_Head_Loc_Notes.BackColor = System.Drawing.Color.Black
        Me.SSD_Head_Loc_Notes.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Head_Loc_Notes.ForeColor = System.Drawing.Color.White
        Me.SSD_Head_Loc_Notes.Location = New System.Drawing.Point(6, 197)
        Me.SSD_Head_Loc_Notes.Name = "SSD_Head_Loc_Notes"
        Me.SSD_Head_Loc_Notes.Size = New System.Drawing.Size(184, 20)
        Me.SSD_Head_Loc_Notes.TabIndex = 221
        Me.SSD_Head_Loc_Notes.Text = "NOTES"
        Me.SSD_Head_Loc_Notes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Service2
        '
        Me.SSD_Service2.BackColor = System.Drawing.Color.Black
        Me.SSD_Service2.Location = New System.Drawing.Point(121, 165)
        Me.SSD_Service2.Name = "SSD_Service2"
        Me.SSD_Service2.Size = New System.Drawing.Size(30, 30)
        Me.SSD_Service2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_Service2.TabIndex = 1963
        Me.SSD_Service2.TabStop = False
        '
        'SSD_BTN_LNSave
        '
        Me.SSD_BTN_LNSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_BTN_LNSave.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_BTN_LNSave.ForeColor = System.Drawing.Color.Black
        Me.SSD_BTN_LNSave.Location = New System.Drawing.Point(254, 197)
        Me.SSD_BTN_LNSave.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_BTN_LNSave.Name = "SSD_BTN_LNSave"
        Me.SSD_BTN_LNSave.Size = New System.Drawing.Size(74, 20)
        Me.SSD_BTN_LNSave.TabIndex = 220
        Me.SSD_BTN_LNSave.Text = "SAVE"
        Me.SSD_BTN_LNSave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SSD_BTN_LNSave.Visible = False
        '
        'SSD_Service7
        '
        Me.SSD_Service7.BackColor = System.Drawing.Color.Black
        Me.SSD_Service7.Location = New System.Drawing.Point(301, 165)
        Me.SSD_Service7.Name = "SSD_Service7"
        Me.SSD_Service7.Size = New System.Drawing.Size(30, 30)
        Me.SSD_Service7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_Service7.TabIndex = 1967
        Me.SSD_Service7.TabStop = False
        '
        'SSD_LOC_Notes
        '
        Me.SSD_LOC_Notes.BackColor = System.Drawing.Color.Black
        Me.SSD_LOC_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SSD_LOC_Notes.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_LOC_Notes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_LOC_Notes.Location = New System.Drawing.Point(6, 218)
        Me.SSD_LOC_Notes.Multiline = True
        Me.SSD_LOC_Notes.Name = "SSD_LOC_Notes"
        Me.SSD_LOC_Notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SSD_LOC_Notes.Size = New System.Drawing.Size(322, 99)
        Me.SSD_LOC_Notes.TabIndex = 220
        Me.SSD_LOC_Notes.TabStop = False
        '
        'SSD_TXT_LOC_Row5
        '
        Me.SSD_TXT_LOC_Row5.AutoEllipsis = True
        Me.SSD_TXT_LOC_Row5.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_LOC_Row5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_LOC_Row5.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_LOC_Row5.Location = New System.Drawing.Point(7, 140)
        Me.SSD_TXT_LOC_Row5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_LOC_Row5.Name = "SSD_TXT_LOC_Row5"
        Me.SSD_TXT_LOC_Row5.Size = New System.Drawing.Size(108, 20)
        Me.SSD_TXT_LOC_Row5.TabIndex = 1222
        Me.SSD_TXT_LOC_Row5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_LOC_Row4
        '
        Me.SSD_TXT_LOC_Row4.AutoEllipsis = True
        Me.SSD_TXT_LOC_Row4.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_LOC_Row4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_LOC_Row4.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_LOC_Row4.Location = New System.Drawing.Point(7, 116)
        Me.SSD_TXT_LOC_Row4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_LOC_Row4.Name = "SSD_TXT_LOC_Row4"
        Me.SSD_TXT_LOC_Row4.Size = New System.Drawing.Size(108, 20)
        Me.SSD_TXT_LOC_Row4.TabIndex = 1220
        Me.SSD_TXT_LOC_Row4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_LOC_Value_Row3
        '
        Me.SSD_LOC_Value_Row3.AutoEllipsis = True
        Me.SSD_LOC_Value_Row3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_LOC_Value_Row3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_LOC_Value_Row3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_LOC_Value_Row3.Location = New System.Drawing.Point(121, 92)
        Me.SSD_LOC_Value_Row3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_LOC_Value_Row3.Name = "SSD_LOC_Value_Row3"
        Me.SSD_LOC_Value_Row3.Size = New System.Drawing.Size(127, 20)
        Me.SSD_LOC_Value_Row3.TabIndex = 1217
        Me.SSD_LOC_Value_Row3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_LOC_Row3
        '
        Me.SSD_TXT_LOC_Row3.AutoEllipsis = True
        Me.SSD_TXT_LOC_Row3.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_LOC_Row3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_LOC_Row3.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_LOC_Row3.Location = New System.Drawing.Point(7, 92)
        Me.SSD_TXT_LOC_Row3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_LOC_Row3.Name = "SSD_TXT_LOC_Row3"
        Me.SSD_TXT_LOC_Row3.Size = New System.Drawing.Size(108, 20)
        Me.SSD_TXT_LOC_Row3.TabIndex = 1218
        Me.SSD_TXT_LOC_Row3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_LOC_Value_Row2
        '
        Me.SSD_LOC_Value_Row2.AutoEllipsis = True
        Me.SSD_LOC_Value_Row2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_LOC_Value_Row2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_LOC_Value_Row2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_LOC_Value_Row2.Location = New System.Drawing.Point(121, 68)
        Me.SSD_LOC_Value_Row2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_LOC_Value_Row2.Name = "SSD_LOC_Value_Row2"
        Me.SSD_LOC_Value_Row2.Size = New System.Drawing.Size(207, 20)
        Me.SSD_LOC_Value_Row2.TabIndex = 1215
        Me.SSD_LOC_Value_Row2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_LOC_Row2
        '
        Me.SSD_TXT_LOC_Row2.AutoEllipsis = True
        Me.SSD_TXT_LOC_Row2.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_LOC_Row2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_LOC_Row2.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_LOC_Row2.Location = New System.Drawing.Point(7, 68)
        Me.SSD_TXT_LOC_Row2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_LOC_Row2.Name = "SSD_TXT_LOC_Row2"
        Me.SSD_TXT_LOC_Row2.Size = New System.Drawing.Size(108, 20)
        Me.SSD_TXT_LOC_Row2.TabIndex = 1216
        Me.SSD_TXT_LOC_Row2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_LOC_Value_Row1
        '
        Me.SSD_LOC_Value_Row1.AutoEllipsis = True
        Me.SSD_LOC_Value_Row1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_LOC_Value_Row1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_LOC_Value_Row1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_LOC_Value_Row1.Location = New System.Drawing.Point(121, 44)
        Me.SSD_LOC_Value_Row1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_LOC_Value_Row1.Name = "SSD_LOC_Value_Row1"
        Me.SSD_LOC_Value_Row1.Size = New System.Drawing.Size(207, 20)
        Me.SSD_LOC_Value_Row1.TabIndex = 1213
        Me.SSD_LOC_Value_Row1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_LOC_Row1
        '
        Me.SSD_TXT_LOC_Row1.AutoEllipsis = True
        Me.SSD_TXT_LOC_Row1.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_LOC_Row1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_LOC_Row1.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_LOC_Row1.Location = New System.Drawing.Point(7, 44)
        Me.SSD_TXT_LOC_Row1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_LOC_Row1.Name = "SSD_TXT_LOC_Row1"
        Me.SSD_TXT_LOC_Row1.Size = New System.Drawing.Size(108, 20)
        Me.SSD_TXT_LOC_Row1.TabIndex = 1214
        Me.SSD_TXT_LOC_Row1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_LOC_Faction
        '
        Me.SSD_LOC_Faction.Image = CType(resources.GetObject("SSD_LOC_Faction.Image"), System.Drawing.Image)
        Me.SSD_LOC_Faction.Location = New System.Drawing.Point(254, 92)
        Me.SSD_LOC_Faction.Name = "SSD_LOC_Faction"
        Me.SSD_LOC_Faction.Size = New System.Drawing.Size(74, 71)
        Me.SSD_LOC_Faction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_LOC_Faction.TabIndex = 220
        Me.SSD_LOC_Faction.TabStop = False
        '
        'SSD_Head_Loc_Details
        '
        Me.SSD_Head_Loc_Details.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Head_Loc_Details.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Head_Loc_Details.ForeColor = System.Drawing.Color.Black
        Me.SSD_Head_Loc_Details.Location = New System.Drawing.Point(6, 17)
        Me.SSD_Head_Loc_Details.Name = "SSD_Head_Loc_Details"
        Me.SSD_Head_Loc_Details.Size = New System.Drawing.Size(296, 20)
        Me.SSD_Head_Loc_Details.TabIndex = 219
        Me.SSD_Head_Loc_Details.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Location_close
        '
        Me.SSD_Location_close.BackColor = System.Drawing.Color.Black
        Me.SSD_Location_close.Font = New System.Drawing.Font("Wingdings 2", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SSD_Location_close.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Location_close.Location = New System.Drawing.Point(308, 14)
        Me.SSD_Location_close.Name = "SSD_Location_close"
        Me.SSD_Location_close.Size = New System.Drawing.Size(24, 24)
        Me.SSD_Location_close.TabIndex = 30
        Me.SSD_Location_close.Text = "S"
        Me.SSD_Location_close.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Notebox
        '
        Me.SSD_Notebox.BackColor = System.Drawing.Color.Black
        Me.SSD_Notebox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SSD_Notebox.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Notebox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Notebox.Location = New System.Drawing.Point(6, 39)
        Me.SSD_Notebox.Multiline = True
        Me.SSD_Notebox.Name = "SSD_Notebox"
        Me.SSD_Notebox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SSD_Notebox.Size = New System.Drawing.Size(322, 254)
        Me.SSD_Notebox.TabIndex = 29
        Me.SSD_Notebox.TabStop = False
        '
        'TXT_Counter
        '
        Me.TXT_Counter.BackColor = System.Drawing.Color.Black
        Me.TXT_Counter.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Counter.ForeColor = System.Drawing.Color.White
        Me.TXT_Counter.Location = New System.Drawing.Point(652, 123)
        Me.TXT_Counter.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Counter.Name = "TXT_Counter"
        Me.TXT_Counter.Size = New System.Drawing.Size(547, 29)
        Me.TXT_Counter.TabIndex = 1210
        Me.TXT_Counter.Text = "INFORMATIONS"
        Me.TXT_Counter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_Log
        '
        Me.BTN_Log.AutoEllipsis = True
        Me.BTN_Log.BackColor = System.Drawing.Color.Black
        Me.BTN_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Log.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Log.ForeColor = System.Drawing.Color.White
        Me.BTN_Log.Location = New System.Drawing.Point(995, 76)
        Me.BTN_Log.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Log.Name = "BTN_Log"
        Me.BTN_Log.Size = New System.Drawing.Size(204, 29)
        Me.BTN_Log.TabIndex = 1211
        Me.BTN_Log.Text = "FLIGHT LOG"
        Me.BTN_Log.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_SSD_Notes
        '
        Me.FRM_SSD_Notes.BackColor = System.Drawing.Color.Black
        Me.FRM_SSD_Notes.Controls.Add(Me.SSD_Head_Notes)
        Me.FRM_SSD_Notes.Controls.Add(Me.SSD_Notebox)
        Me.FRM_SSD_Notes.Controls.Add(Me.SSD_BTN_SSNSave)
        Me.FRM_SSD_Notes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_SSD_Notes.Location = New System.Drawing.Point(867, 541)
        Me.FRM_SSD_Notes.Name = "FRM_SSD_Notes"
        Me.FRM_SSD_Notes.Size = New System.Drawing.Size(333, 322)
        Me.FRM_SSD_Notes.TabIndex = 1212
        Me.FRM_SSD_Notes.TabStop = False
        '
        'SSD_Head_Notes
        '
        Me.SSD_Head_Notes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Head_Notes.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Head_Notes.ForeColor = System.Drawing.Color.Black
        Me.SSD_Head_Notes.Location = New System.Drawing.Point(6, 17)
        Me.SSD_Head_Notes.Name = "SSD_Head_Notes"
        Me.SSD_Head_Notes.Size = New System.Drawing.Size(322, 20)
        Me.SSD_Head_Notes.TabIndex = 219
        Me.SSD_Head_Notes.Text = "STAR SYSTEM NOTES"
        Me.SSD_Head_Notes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_Markets
        '
        Me.FRM_Markets.BackColor = System.Drawing.Color.Black
        Me.FRM_Markets.Controls.Add(Me.MD_Visits11)
        Me.FRM_Markets.Controls.Add(Me.MD_State11)
        Me.FRM_Markets.Controls.Add(Me.MD_Discount11)
        Me.FRM_Markets.Controls.Add(Me.MD_Profit11)
        Me.FRM_Markets.Controls.Add(Me.MD_Distance11)
        Me.FRM_Markets.Controls.Add(Me.MD_Age11)
        Me.FRM_Markets.Controls.Add(Me.MD_DistStar11)
        Me.FRM_Markets.Controls.Add(Me.MD_Visits10)
        Me.FRM_Markets.Controls.Add(Me.MD_Visits9)
        Me.FRM_Markets.Controls.Add(Me.MD_Visits8)
        Me.FRM_Markets.Controls.Add(Me.MD_Visits7)
        Me.FRM_Markets.Controls.Add(Me.MD_Visits6)
        Me.FRM_Markets.Controls.Add(Me.MD_Visits5)
        Me.FRM_Markets.Controls.Add(Me.MD_Visits4)
        Me.FRM_Markets.Controls.Add(Me.MD_Visits3)
        Me.FRM_Markets.Controls.Add(Me.MD_Visits2)
        Me.FRM_Markets.Controls.Add(Me.MD_Visits1)
        Me.FRM_Markets.Controls.Add(Me.MD_State10)
        Me.FRM_Markets.Controls.Add(Me.MD_State9)
        Me.FRM_Markets.Controls.Add(Me.MD_State8)
        Me.FRM_Markets.Controls.Add(Me.MD_State7)
        Me.FRM_Markets.Controls.Add(Me.MD_State6)
        Me.FRM_Markets.Controls.Add(Me.MD_State5)
        Me.FRM_Markets.Controls.Add(Me.MD_State4)
        Me.FRM_Markets.Controls.Add(Me.MD_State3)
        Me.FRM_Markets.Controls.Add(Me.MD_State2)
        Me.FRM_Markets.Controls.Add(Me.MD_State1)
        Me.FRM_Markets.Controls.Add(Me.SRT_MD_State)
        Me.FRM_Markets.Controls.Add(Me.MD_Discount10)
        Me.FRM_Markets.Controls.Add(Me.MD_Discount9)
        Me.FRM_Markets.Controls.Add(Me.MD_Discount8)
        Me.FRM_Markets.Controls.Add(Me.MD_Discount7)
        Me.FRM_Markets.Controls.Add(Me.MD_Discount6)
        Me.FRM_Markets.Controls.Add(Me.MD_Discount5)
        Me.FRM_Markets.Controls.Add(Me.MD_Discount4)
        Me.FRM_Markets.Controls.Add(Me.MD_Discount3)
        Me.FRM_Markets.Controls.Add(Me.MD_Discount2)
        Me.FRM_Markets.Controls.Add(Me.MD_Discount1)
        Me.FRM_Markets.Controls.Add(Me.MD_Eco11)
        Me.FRM_Markets.Controls.Add(Me.MD_Type11)
        Me.FRM_Markets.Controls.Add(Me.MD_Name11)
        Me.FRM_Markets.Controls.Add(Me.MD_Name10)
        Me.FRM_Markets.Controls.Add(Me.MD_Name9)
        Me.FRM_Markets.Controls.Add(Me.MD_Name8)
        Me.FRM_Markets.Controls.Add(Me.MD_Name7)
        Me.FRM_Markets.Controls.Add(Me.MD_Name6)
        Me.FRM_Markets.Controls.Add(Me.MD_Name5)
        Me.FRM_Markets.Controls.Add(Me.MD_Name4)
        Me.FRM_Markets.Controls.Add(Me.MD_Name3)
        Me.FRM_Markets.Controls.Add(Me.MD_Name2)
        Me.FRM_Markets.Controls.Add(Me.MD_Name1)
        Me.FRM_Markets.Controls.Add(Me.MD_ICO11)
        Me.FRM_Markets.Controls.Add(Me.MD_ICO10)
        Me.FRM_Markets.Controls.Add(Me.MD_ICO9)
        Me.FRM_Markets.Controls.Add(Me.MD_ICO8)
        Me.FRM_Markets.Controls.Add(Me.MD_ICO7)
        Me.FRM_Markets.Controls.Add(Me.MD_ICO6)
        Me.FRM_Markets.Controls.Add(Me.MD_ICO5)
        Me.FRM_Markets.Controls.Add(Me.MD_ICO4)
        Me.FRM_Markets.Controls.Add(Me.MD_ICO3)
        Me.FRM_Markets.Controls.Add(Me.MD_ICO2)
        Me.FRM_Markets.Controls.Add(Me.MD_ICO1)
        Me.FRM_Markets.Controls.Add(Me.Label22)
        Me.FRM_Markets.Controls.Add(Me.MD_PIC_Allegiance)
        Me.FRM_Markets.Controls.Add(Me.SRT_MD_Age)
        Me.FRM_Markets.Controls.Add(Me.SRT_MD_Discount)
        Me.FRM_Markets.Controls.Add(Me.SRT_MD_Profit)
        Me.FRM_Markets.Controls.Add(Me.SRT_MD_DistanceLY)
        Me.FRM_Markets.Controls.Add(Me.SRT_MD_Visits)
        Me.FRM_Markets.Controls.Add(Me.SRT_MD_Economy)
        Me.FRM_Markets.Controls.Add(Me.SRT_MD_DistanceLS)
        Me.FRM_Markets.Controls.Add(Me.SRT_MD_Type)
        Me.FRM_Markets.Controls.Add(Me.SRT_MD_StationName)
        Me.FRM_Markets.Controls.Add(Me.BTN_FilterMarkets)
        Me.FRM_Markets.Controls.Add(Me.MD_Profit10)
        Me.FRM_Markets.Controls.Add(Me.MD_Profit9)
        Me.FRM_Markets.Controls.Add(Me.MD_Profit8)
        Me.FRM_Markets.Controls.Add(Me.MD_Profit7)
        Me.FRM_Markets.Controls.Add(Me.MD_Profit6)
        Me.FRM_Markets.Controls.Add(Me.MD_Profit5)
        Me.FRM_Markets.Controls.Add(Me.MD_Profit4)
        Me.FRM_Markets.Controls.Add(Me.MD_Profit3)
        Me.FRM_Markets.Controls.Add(Me.MD_Profit2)
        Me.FRM_Markets.Controls.Add(Me.MD_Profit1)
        Me.FRM_Markets.Controls.Add(Me.MD_Distance10)
        Me.FRM_Markets.Controls.Add(Me.MD_Age10)
        Me.FRM_Markets.Controls.Add(Me.MD_Type10)
        Me.FRM_Markets.Controls.Add(Me.MD_DistStar10)
        Me.FRM_Markets.Controls.Add(Me.MD_Eco10)
        Me.FRM_Markets.Controls.Add(Me.MD_Back10)
        Me.FRM_Markets.Controls.Add(Me.MD_Scrollbar)
        Me.FRM_Markets.Controls.Add(Me.MD_Distance9)
        Me.FRM_Markets.Controls.Add(Me.MD_Distance8)
        Me.FRM_Markets.Controls.Add(Me.MD_DistStar1)
        Me.FRM_Markets.Controls.Add(Me.MD_Distance7)
        Me.FRM_Markets.Controls.Add(Me.MD_DistStar2)
        Me.FRM_Markets.Controls.Add(Me.MD_Distance6)
        Me.FRM_Markets.Controls.Add(Me.MD_DistStar3)
        Me.FRM_Markets.Controls.Add(Me.MD_Distance5)
        Me.FRM_Markets.Controls.Add(Me.MD_DistStar4)
        Me.FRM_Markets.Controls.Add(Me.MD_Distance4)
        Me.FRM_Markets.Controls.Add(Me.MD_DistStar5)
        Me.FRM_Markets.Controls.Add(Me.MD_Distance3)
        Me.FRM_Markets.Controls.Add(Me.MD_DistStar6)
        Me.FRM_Markets.Controls.Add(Me.MD_Distance2)
        Me.FRM_Markets.Controls.Add(Me.MD_DistStar7)
        Me.FRM_Markets.Controls.Add(Me.MD_Distance1)
        Me.FRM_Markets.Controls.Add(Me.MD_DistStar8)
        Me.FRM_Markets.Controls.Add(Me.MD_DistStar9)
        Me.FRM_Markets.Controls.Add(Me.MD_Age9)
        Me.FRM_Markets.Controls.Add(Me.MD_Age8)
        Me.FRM_Markets.Controls.Add(Me.MD_Age7)
        Me.FRM_Markets.Controls.Add(Me.MD_Age6)
        Me.FRM_Markets.Controls.Add(Me.MD_Age5)
        Me.FRM_Markets.Controls.Add(Me.MD_Age4)
        Me.FRM_Markets.Controls.Add(Me.MD_Age3)
        Me.FRM_Markets.Controls.Add(Me.MD_Age2)
        Me.FRM_Markets.Controls.Add(Me.MD_Age1)
        Me.FRM_Markets.Controls.Add(Me.MD_Type9)
        Me.FRM_Markets.Controls.Add(Me.MD_Type8)
        Me.FRM_Markets.Controls.Add(Me.MD_Type7)
        Me.FRM_Markets.Controls.Add(Me.MD_Type6)
        Me.FRM_Markets.Controls.Add(Me.MD_Type5)
        Me.FRM_Markets.Controls.Add(Me.MD_Type4)
        Me.FRM_Markets.Controls.Add(Me.MD_Type3)
        Me.FRM_Markets.Controls.Add(Me.MD_Type2)
        Me.FRM_Markets.Controls.Add(Me.MD_Type1)
        Me.FRM_Markets.Controls.Add(Me.MD_Eco9)
        Me.FRM_Markets.Controls.Add(Me.MD_Eco8)
        Me.FRM_Markets.Controls.Add(Me.MD_Eco7)
        Me.FRM_Markets.Controls.Add(Me.MD_Eco6)
        Me.FRM_Markets.Controls.Add(Me.MD_Eco5)
    End Sub

End Class
