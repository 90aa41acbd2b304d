Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TS_Alleg8 = New System.Windows.Forms.Label()
        Me.Sort_Discount = New System.Windows.Forms.Label()
        Me.TS_EDist5 = New System.Windows.Forms.Label()
        Me.TS_Eco9 = New System.Windows.Forms.Label()
        Me.TS_EDist4 = New System.Windows.Forms.Label()
        Me.TS_Alleg7 = New System.Windows.Forms.Label()
        Me.TS_EDist3 = New System.Windows.Forms.Label()
        Me.TS_Eco1 = New System.Windows.Forms.Label()
        Me.TS_EDist2 = New System.Windows.Forms.Label()
        Me.TS_Alleg6 = New System.Windows.Forms.Label()
        Me.TS_EDist1 = New System.Windows.Forms.Label()
        Me.TS_Eco8 = New System.Windows.Forms.Label()
        Me.Sort_EDist = New System.Windows.Forms.Label()
        Me.TS_Alleg5 = New System.Windows.Forms.Label()
        Me.TS_Eco2 = New System.Windows.Forms.Label()
        Me.TS_Alleg4 = New System.Windows.Forms.Label()
        Me.TS_Eco7 = New System.Windows.Forms.Label()
        Me.TS_Alleg3 = New System.Windows.Forms.Label()
        Me.TS_Eco3 = New System.Windows.Forms.Label()
        Me.TS_Alleg2 = New System.Windows.Forms.Label()
        Me.TS_Eco6 = New System.Windows.Forms.Label()
        Me.TS_Alleg1 = New System.Windows.Forms.Label()
        Me.TS_Eco4 = New System.Windows.Forms.Label()
        Me.Sort_Eco = New System.Windows.Forms.Label()
        Me.TS_Eco5 = New System.Windows.Forms.Label()
        Me.TS_Station10 = New System.Windows.Forms.Label()
        Me.Sort_Star = New System.Windows.Forms.Label()
        Me.TS_Star10 = New System.Windows.Forms.Label()
        Me.Sort_Station = New System.Windows.Forms.Label()
        Me.TS_Station9 = New System.Windows.Forms.Label()
        Me.TS_Star1 = New System.Windows.Forms.Label()
        Me.TS_Star9 = New System.Windows.Forms.Label()
        Me.TS_Station1 = New System.Windows.Forms.Label()
        Me.TS_Station8 = New System.Windows.Forms.Label()
        Me.TS_Star2 = New System.Windows.Forms.Label()
        Me.TS_Star8 = New System.Windows.Forms.Label()
        Me.TS_Station2 = New System.Windows.Forms.Label()
        Me.TS_Station7 = New System.Windows.Forms.Label()
        Me.TS_Star3 = New System.Windows.Forms.Label()
        Me.TS_Star7 = New System.Windows.Forms.Label()
        Me.TS_Station3 = New System.Windows.Forms.Label()
        Me.TS_Station6 = New System.Windows.Forms.Label()
        Me.TS_Star4 = New System.Windows.Forms.Label()
        Me.TS_Star6 = New System.Windows.Forms.Label()
        Me.TS_Station4 = New System.Windows.Forms.Label()
        Me.TS_Station5 = New System.Windows.Forms.Label()
        Me.TS_Star5 = New System.Windows.Forms.Label()
        Me.SI_Select5 = New System.Windows.Forms.Label()
        Me.SI_Stock5 = New System.Windows.Forms.Label()
        Me.SI_Select4 = New System.Windows.Forms.Label()
        Me.SI_Balance5 = New System.Windows.Forms.Label()
        Me.SI_Select3 = New System.Windows.Forms.Label()
        Me.SI_Stock4 = New System.Windows.Forms.Label()
        Me.SI_Select2 = New System.Windows.Forms.Label()
        Me.SI_Balance4 = New System.Windows.Forms.Label()
        Me.SI_Select1 = New System.Windows.Forms.Label()
        Me.SI_Stock3 = New System.Windows.Forms.Label()
        Me.SI_Select = New System.Windows.Forms.Label()
        Me.SI_Balance3 = New System.Windows.Forms.Label()
        Me.SI_Stock2 = New System.Windows.Forms.Label()
        Me.SI_Balance2 = New System.Windows.Forms.Label()
        Me.SI_Stock1 = New System.Windows.Forms.Label()
        Me.SI_Balance1 = New System.Windows.Forms.Label()
        Me.TXT_Stock1 = New System.Windows.Forms.Label()
        Me.TXT_Balance1 = New System.Windows.Forms.Label()
        Me.SI_Scrollbar = New System.Windows.Forms.VScrollBar()
        Me.SI_Price5 = New System.Windows.Forms.Label()
        Me.SI_Price4 = New System.Windows.Forms.Label()
        Me.SI_Price3 = New System.Windows.Forms.Label()
        Me.SI_Price2 = New System.Windows.Forms.Label()
        Me.SI_Price1 = New System.Windows.Forms.Label()
        Me.TXT_Price1 = New System.Windows.Forms.Label()
        Me.TXT_Commodity1 = New System.Windows.Forms.Label()
        Me.SI_Back1 = New System.Windows.Forms.Label()
        Me.SI_Back2 = New System.Windows.Forms.Label()
        Me.SI_Back3 = New System.Windows.Forms.Label()
        Me.SI_Back4 = New System.Windows.Forms.Label()
        Me.SI_Back5 = New System.Windows.Forms.Label()
        Me.SE_Select5 = New System.Windows.Forms.Label()
        Me.SE_Stock5 = New System.Windows.Forms.Label()
        Me.SE_Select4 = New System.Windows.Forms.Label()
        Me.SE_Balance5 = New System.Windows.Forms.Label()
        Me.SE_Select3 = New System.Windows.Forms.Label()
        Me.SE_Stock4 = New System.Windows.Forms.Label()
        Me.SE_Select2 = New System.Windows.Forms.Label()
        Me.SE_Balance4 = New System.Windows.Forms.Label()
        Me.SE_Stock3 = New System.Windows.Forms.Label()
        Me.SE_Select = New System.Windows.Forms.Label()
        Me.SE_Balance3 = New System.Windows.Forms.Label()
        Me.SE_Stock2 = New System.Windows.Forms.Label()
        Me.SE_Balance2 = New System.Windows.Forms.Label()
        Me.SE_Stock1 = New System.Windows.Forms.Label()
        Me.SE_Balance1 = New System.Windows.Forms.Label()
        Me.TXT_Stock2 = New System.Windows.Forms.Label()
        Me.TXT_Balance2 = New System.Windows.Forms.Label()
        Me.SE_Scrollbar = New System.Windows.Forms.VScrollBar()
        Me.SE_Price5 = New System.Windows.Forms.Label()
        Me.SE_Price4 = New System.Windows.Forms.Label()
        Me.SE_Price3 = New System.Windows.Forms.Label()
        Me.SE_Price2 = New System.Windows.Forms.Label()
        Me.SE_Price1 = New System.Windows.Forms.Label()
        Me.TXT_Price2 = New System.Windows.Forms.Label()
        Me.TXT_Commodity2 = New System.Windows.Forms.Label()
        Me.SE_Back1 = New System.Windows.Forms.Label()
        Me.SE_Back2 = New System.Windows.Forms.Label()
        Me.SE_Back3 = New System.Windows.Forms.Label()
        Me.SE_Back4 = New System.Windows.Forms.Label()
        Me.SE_Back5 = New System.Windows.Forms.Label()
        Me.Sort_Discount_Icon = New System.Windows.Forms.Label()
        Me.Sort_Eco_Icon = New System.Windows.Forms.Label()
        Me.Sort_Alleg_Icon = New System.Windows.Forms.Label()
        Me.Sort_Station_Icon = New System.Windows.Forms.Label()
        Me.Sort_Star_Icon = New System.Windows.Forms.Label()
        Me.BTN_Hide = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.TXT_Operation = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TXT_Markets = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TXT_MarketWares = New System.Windows.Forms.Label()
        Me.TXT_Pool = New System.Windows.Forms.Label()
        Me.TS_Highlight = New System.Windows.Forms.Label()
        Me.BTN_Control = New System.Windows.Forms.Label()
        Me.SE_Select1 = New System.Windows.Forms.Label()
        Me.WaitForStationCalc = New System.Windows.Forms.PictureBox()
        Me.TS_Update10 = New System.Windows.Forms.Label()
        Me.TS_Update9 = New System.Windows.Forms.Label()
        Me.TS_Update8 = New System.Windows.Forms.Label()
        Me.TS_Update7 = New System.Windows.Forms.Label()
        Me.TS_Update6 = New System.Windows.Forms.Label()
        Me.TS_Update5 = New System.Windows.Forms.Label()
        Me.TS_Update4 = New System.Windows.Forms.Label()
        Me.TS_Update3 = New System.Windows.Forms.Label()
        Me.TS_Update2 = New System.Windows.Forms.Label()
        Me.TS_Update1 = New System.Windows.Forms.Label()
        Me.Sort_DataAge = New System.Windows.Forms.Label()
        Me.PictureRoute = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PB_Stations = New System.Windows.Forms.ProgressBar()
        Me.FRM_Filter = New System.Windows.Forms.GroupBox()
        Me.Info_Commodity = New System.Windows.Forms.PictureBox()
        Me.Info_Pad = New System.Windows.Forms.PictureBox()
        Me.Info_AllegianceFilter = New System.Windows.Forms.PictureBox()
        Me.Info_MarketFilter = New System.Windows.Forms.PictureBox()
        Me.LV_IncludedCommodities = New System.Windows.Forms.ListView()
        Me.LV_ExcludedCommodities = New System.Windows.Forms.ListView()
        Me.TF_Salvage = New System.Windows.Forms.Label()
        Me.TXT_Salvage = New System.Windows.Forms.Label()
        Me.Info_DataAge = New System.Windows.Forms.PictureBox()
        Me.Info_Stock = New System.Windows.Forms.PictureBox()
        Me.Info_ProfitUnit = New System.Windows.Forms.PictureBox()
        Me.Info_StarDistance = New System.Windows.Forms.PictureBox()
        Me.Info_MarketDistance = New System.Windows.Forms.PictureBox()
        Me.Info_SearchRange = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TXT_Filter_Commodities = New System.Windows.Forms.Label()
        Me.TF_MiningResources = New System.Windows.Forms.Label()
        Me.TXT_MiningResources = New System.Windows.Forms.Label()
        Me.TF_Contraband = New System.Windows.Forms.Label()
        Me.TXT_Contraband = New System.Windows.Forms.Label()
        Me.BTN_AutoExclude = New System.Windows.Forms.Label()
        Me.BTN_ExcludeNone = New System.Windows.Forms.Label()
        Me.BTN_ExcludeAll = New System.Windows.Forms.Label()
        Me.BTN_IncludeNone = New System.Windows.Forms.Label()
        Me.BTN_IncludeAll = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TXT_Excluded = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TXT_Selected = New System.Windows.Forms.Label()
        Me.TB_Data = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Value_Age = New System.Windows.Forms.Label()
        Me.TXT_Age = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TXT_Type = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TXT_Filter_Pad = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TXT_Filter_All = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TXT_StarDistance = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Value_Stock = New System.Windows.Forms.Label()
        Me.TXT_BuyStock = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Value_Unit = New System.Windows.Forms.Label()
        Me.TXT_ProfitpU = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Value_Distance = New System.Windows.Forms.Label()
        Me.TXT_Distance2Markets = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Value_Range = New System.Windows.Forms.Label()
        Me.TXT_Range = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.TF_Space = New System.Windows.Forms.Label()
        Me.TXT_Space = New System.Windows.Forms.Label()
        Me.TF_Planetary = New System.Windows.Forms.Label()
        Me.TXT_Planetary = New System.Windows.Forms.Label()
        Me.TF_Pad_large = New System.Windows.Forms.Label()
        Me.TXT_Large = New System.Windows.Forms.Label()
        Me.TF_Pad_medium = New System.Windows.Forms.Label()
        Me.TXT_Medium = New System.Windows.Forms.Label()
        Me.TF_Pad_small = New System.Windows.Forms.Label()
        Me.TXT_Small = New System.Windows.Forms.Label()
        Me.TF_Juris_Ind = New System.Windows.Forms.Label()
        Me.TXT_Independent = New System.Windows.Forms.Label()
        Me.TF_Juris_Fed = New System.Windows.Forms.Label()
        Me.TXT_Federation = New System.Windows.Forms.Label()
        Me.TF_Juris_Emp = New System.Windows.Forms.Label()
        Me.TXT_Empire = New System.Windows.Forms.Label()
        Me.TF_Juris_All = New System.Windows.Forms.Label()
        Me.TXT_Alliance = New System.Windows.Forms.Label()
        Me.TF_Juris_Ana = New System.Windows.Forms.Label()
        Me.TXT_Anarchy = New System.Windows.Forms.Label()
        Me.TopLine = New System.Windows.Forms.Label()
        Me.TXT_Filter = New System.Windows.Forms.Label()
        Me.Value_StarDistance = New System.Windows.Forms.Label()
        Me.BTN_MoveToExcluded = New System.Windows.Forms.PictureBox()
        Me.BTN_MoveToSelected = New System.Windows.Forms.PictureBox()
        Me.BTN_Filter = New System.Windows.Forms.Label()
        Me.Options_Border = New System.Windows.Forms.Label()
        Me.Panel_Values = New System.Windows.Forms.Panel()
        Me.Label_CBDiscount = New System.Windows.Forms.Label()
        Me.Label_CBPrice = New System.Windows.Forms.Label()
        Me.Label_CSProfit = New System.Windows.Forms.Label()
        Me.Label_CSPrice = New System.Windows.Forms.Label()
        Me.Label_StationEco = New System.Windows.Forms.Label()
        Me.Label_StationAllegiance = New System.Windows.Forms.Label()
        Me.Label_ListControl = New System.Windows.Forms.Label()
        Me.Label_StationType = New System.Windows.Forms.Label()
        Me.Label_SystemSecurity = New System.Windows.Forms.Label()
        Me.Label_TravelTime = New System.Windows.Forms.Label()
        Me.Label_DataAge = New System.Windows.Forms.Label()
        Me.Label_CBuy = New System.Windows.Forms.Label()
        Me.Label_CSell = New System.Windows.Forms.Label()
        Me.Label_StationDistance = New System.Windows.Forms.Label()
        Me.Label_JumpDistance = New System.Windows.Forms.Label()
        Me.Label_StarName = New System.Windows.Forms.Label()
        Me.Label_StationName = New System.Windows.Forms.Label()
        Me.Label_Order = New System.Windows.Forms.Label()
        Me.TR_Scrollbar = New System.Windows.Forms.HScrollBar()
        Me.Station_Panel1 = New System.Windows.Forms.Panel()
        Me.Value_StationEco1 = New System.Windows.Forms.Label()
        Me.Value_StationAllegiance1 = New System.Windows.Forms.Label()
        Me.Value_CBDiscount1 = New System.Windows.Forms.Label()
        Me.Value_CBPrice1 = New System.Windows.Forms.Label()
        Me.Value_CSProfit1 = New System.Windows.Forms.Label()
        Me.Value_StationType1 = New System.Windows.Forms.PictureBox()
        Me.Value_SystemSecurity1 = New System.Windows.Forms.Label()
        Me.Value_TravelTime1 = New System.Windows.Forms.Label()
        Me.Value_DataAge1 = New System.Windows.Forms.Label()
        Me.Value_CBuy1 = New System.Windows.Forms.Label()
        Me.Value_CSPrice1 = New System.Windows.Forms.Label()
        Me.Value_CSell1 = New System.Windows.Forms.Label()
        Me.Value_StationDistance1 = New System.Windows.Forms.Label()
        Me.Value_JumpDistance1 = New System.Windows.Forms.Label()
        Me.Value_StarName1 = New System.Windows.Forms.Label()
        Me.Value_StationName1 = New System.Windows.Forms.Label()
        Me.Value_Order1 = New System.Windows.Forms.Label()
        Me.Station_Panel2 = New System.Windows.Forms.Panel()
        Me.Value_StationEco2 = New System.Windows.Forms.Label()
        Me.Value_StationAllegiance2 = New System.Windows.Forms.Label()
        Me.Value_CBDiscount2 = New System.Windows.Forms.Label()
        Me.Value_CBPrice2 = New System.Windows.Forms.Label()
        Me.Value_CSProfit2 = New System.Windows.Forms.Label()
        Me.Value_SystemSecurity2 = New System.Windows.Forms.Label()
        Me.Value_TravelTime2 = New System.Windows.Forms.Label()
        Me.Value_DataAge2 = New System.Windows.Forms.Label()
        Me.Value_CBuy2 = New System.Windows.Forms.Label()
        Me.Value_CSPrice2 = New System.Windows.Forms.Label()
        Me.Value_CSell2 = New System.Windows.Forms.Label()
        Me.Value_StationDistance2 = New System.Windows.Forms.Label()
        Me.Value_JumpDistance2 = New System.Windows.Forms.Label()
        Me.Value_StationName2 = New System.Windows.Forms.Label()
        Me.Value_StarName2 = New System.Windows.Forms.Label()
        Me.Value_Order2 = New System.Windows.Forms.Label()
        Me.Value_StationType2 = New System.Windows.Forms.PictureBox()
        Me.Station_Panel3 = New System.Windows.Forms.Panel()
        Me.Value_StationEco3 = New System.Windows.Forms.Label()
        Me.Value_StationAllegiance3 = New System.Windows.Forms.Label()
        Me.Value_CBDiscount3 = New System.Windows.Forms.Label()
        Me.Value_CBPrice3 = New System.Windows.Forms.Label()
        Me.Value_CSProfit3 = New System.Windows.Forms.Label()
        Me.Value_StationType3 = New System.Windows.Forms.PictureBox()
        Me.Value_SystemSecurity3 = New System.Windows.Forms.Label()
        Me.Value_TravelTime3 = New System.Windows.Forms.Label()
        Me.Value_DataAge3 = New System.Windows.Forms.Label()
        Me.Value_CBuy3 = New System.Windows.Forms.Label()
        Me.Value_CSPrice3 = New System.Windows.Forms.Label()
        Me.Value_CSell3 = New System.Windows.Forms.Label()
        Me.Value_StationDistance3 = New System.Windows.Forms.Label()
        Me.Value_JumpDistance3 = New System.Windows.Forms.Label()
        Me.Value_StationName3 = New System.Windows.Forms.Label()
        Me.Value_StarName3 = New System.Windows.Forms.Label()
        Me.Value_Order3 = New System.Windows.Forms.Label()
        Me.Station_Panel6 = New System.Windows.Forms.Panel()
        Me.Value_StationEco6 = New System.Windows.Forms.Label()
        Me.Value_StationAllegiance6 = New System.Windows.Forms.Label()
        Me.Value_CBDiscount6 = New System.Windows.Forms.Label()
        Me.Value_CBPrice6 = New System.Windows.Forms.Label()
        Me.Value_CSProfit6 = New System.Windows.Forms.Label()
        Me.Value_StationType6 = New System.Windows.Forms.PictureBox()
        Me.Value_SystemSecurity6 = New System.Windows.Forms.Label()
        Me.Value_TravelTime6 = New System.Windows.Forms.Label()
        Me.Value_DataAge6 = New System.Windows.Forms.Label()
        Me.Value_CBuy6 = New System.Windows.Forms.Label()
        Me.Value_CSPrice6 = New System.Windows.Forms.Label()
        Me.Value_CSell6 = New System.Windows.Forms.Label()
        Me.Value_StationDistance6 = New System.Windows.Forms.Label()
        Me.Value_JumpDistance6 = New System.Windows.Forms.Label()
        Me.Value_StationName6 = New System.Windows.Forms.Label()
        Me.Value_StarName6 = New System.Windows.Forms.Label()
        Me.Value_Order6 = New System.Windows.Forms.Label()
        Me.Station_Panel5 = New System.Windows.Forms.Panel()
        Me.Value_StationEco5 = New System.Windows.Forms.Label()
        Me.Value_StationAllegiance5 = New System.Windows.Forms.Label()
        Me.Value_CBDiscount5 = New System.Windows.Forms.Label()
        Me.Value_CBPrice5 = New System.Windows.Forms.Label()
        Me.Value_CSProfit5 = New System.Windows.Forms.Label()
        Me.Value_StationType5 = New System.Windows.Forms.PictureBox()
        Me.Value_SystemSecurity5 = New System.Windows.Forms.Label()
        Me.Value_TravelTime5 = New System.Windows.Forms.Label()
        Me.Value_DataAge5 = New System.Windows.Forms.Label()
        Me.Value_CBuy5 = New System.Windows.Forms.Label()
        Me.Value_CSPrice5 = New System.Windows.Forms.Label()
        Me.Value_CSell5 = New System.Windows.Forms.Label()
        Me.Value_StationDistance5 = New System.Windows.Forms.Label()
        Me.Value_JumpDistance5 = New System.Windows.Forms.Label()
        Me.Value_StationName5 = New System.Windows.Forms.Label()
        Me.Value_StarName5 = New System.Windows.Forms.Label()
        Me.Value_Order5 = New System.Windows.Forms.Label()
        Me.Station_Panel4 = New System.Windows.Forms.Panel()
        Me.Value_StationEco4 = New System.Windows.Forms.Label()
        Me.Value_StationAllegiance4 = New System.Windows.Forms.Label()
        Me.Value_CBDiscount4 = New System.Windows.Forms.Label()
        Me.Value_CBPrice4 = New System.Windows.Forms.Label()
        Me.Value_CSProfit4 = New System.Windows.Forms.Label()
        Me.Value_StationType4 = New System.Windows.Forms.PictureBox()
        Me.Value_SystemSecurity4 = New System.Windows.Forms.Label()
        Me.Value_TravelTime4 = New System.Windows.Forms.Label()
        Me.Value_DataAge4 = New System.Windows.Forms.Label()
        Me.Value_CBuy4 = New System.Windows.Forms.Label()
        Me.Value_CSPrice4 = New System.Windows.Forms.Label()
        Me.Value_CSell4 = New System.Windows.Forms.Label()
        Me.Value_StationDistance4 = New System.Windows.Forms.Label()
        Me.Value_JumpDistance4 = New System.Windows.Forms.Label()
        Me.Value_StationName4 = New System.Windows.Forms.Label()
        Me.Value_StarName4 = New System.Windows.Forms.Label()
        Me.Value_Order4 = New System.Windows.Forms.Label()
        Me.FRM_TS_Select = New System.Windows.Forms.Panel()
        Me.Panel_RouteSummary = New System.Windows.Forms.Panel()
        Me.Value_TravelDistance = New System.Windows.Forms.Label()
        Me.Value_NeededJumps = New System.Windows.Forms.Label()
        Me.Value_TravelTime = New System.Windows.Forms.Label()
        Me.Value_RouteProfit = New System.Windows.Forms.Label()
        Me.Value_StationCount = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label_RouteSummary = New System.Windows.Forms.Label()
        Me.SE_Avg6 = New System.Windows.Forms.Label()
        Me.SI_Avg6 = New System.Windows.Forms.Label()
        Me.SE_Select6 = New System.Windows.Forms.Label()
        Me.SE_Stock6 = New System.Windows.Forms.Label()
        Me.SI_Stock6 = New System.Windows.Forms.Label()
        Me.SE_Balance6 = New System.Windows.Forms.Label()
        Me.SE_Price6 = New System.Windows.Forms.Label()
        Me.SI_Balance6 = New System.Windows.Forms.Label()
        Me.SE_Back6 = New System.Windows.Forms.Label()
        Me.Sort_DataAge_Icon = New System.Windows.Forms.Label()
        Me.SE_Avg5 = New System.Windows.Forms.Label()
        Me.SI_Price6 = New System.Windows.Forms.Label()
        Me.SE_Avg4 = New System.Windows.Forms.Label()
        Me.TS_Security1 = New System.Windows.Forms.Label()
        Me.SE_Avg3 = New System.Windows.Forms.Label()
        Me.SI_Back6 = New System.Windows.Forms.Label()
        Me.SE_Avg2 = New System.Windows.Forms.Label()
        Me.TS_Security2 = New System.Windows.Forms.Label()
        Me.SE_Avg1 = New System.Windows.Forms.Label()
        Me.SI_Select6 = New System.Windows.Forms.Label()
        Me.TXT_Avg2 = New System.Windows.Forms.Label()
        Me.TS_Security3 = New System.Windows.Forms.Label()
        Me.SI_Avg5 = New System.Windows.Forms.Label()
        Me.TS_Security4 = New System.Windows.Forms.Label()
        Me.SI_Avg4 = New System.Windows.Forms.Label()
        Me.TS_Security5 = New System.Windows.Forms.Label()
        Me.SI_Avg3 = New System.Windows.Forms.Label()
        Me.TS_Security6 = New System.Windows.Forms.Label()
        Me.SI_Avg2 = New System.Windows.Forms.Label()
        Me.Sort_Security_Icon = New System.Windows.Forms.Label()
        Me.SI_Avg1 = New System.Windows.Forms.Label()
        Me.TS_Security7 = New System.Windows.Forms.Label()
        Me.TXT_Avg1 = New System.Windows.Forms.Label()
        Me.TS_Security10 = New System.Windows.Forms.Label()
        Me.TS_Security8 = New System.Windows.Forms.Label()
        Me.Sort_Security = New System.Windows.Forms.Label()
        Me.TS_Security9 = New System.Windows.Forms.Label()
        Me.Sort_Type_Icon = New System.Windows.Forms.Label()
        Me.TS_Type10 = New System.Windows.Forms.Label()
        Me.TS_Type9 = New System.Windows.Forms.Label()
        Me.Sort_Type = New System.Windows.Forms.Label()
        Me.TS_Type8 = New System.Windows.Forms.Label()
        Me.TS_Type1 = New System.Windows.Forms.Label()
        Me.TS_Type7 = New System.Windows.Forms.Label()
        Me.TS_Type2 = New System.Windows.Forms.Label()
        Me.TS_Type6 = New System.Windows.Forms.Label()
        Me.TS_Type3 = New System.Windows.Forms.Label()
        Me.TS_Type5 = New System.Windows.Forms.Label()
        Me.TS_Type4 = New System.Windows.Forms.Label()
        Me.Sort_SDist_Icon = New System.Windows.Forms.Label()
        Me.TS_SDist1 = New System.Windows.Forms.Label()
        Me.TS_SDist2 = New System.Windows.Forms.Label()
        Me.TS_SDist3 = New System.Windows.Forms.Label()
        Me.TS_SDist4 = New System.Windows.Forms.Label()
        Me.TS_SDist10 = New System.Windows.Forms.Label()
        Me.TS_SDist5 = New System.Windows.Forms.Label()
        Me.TS_SDist9 = New System.Windows.Forms.Label()
        Me.TS_SDist6 = New System.Windows.Forms.Label()
        Me.TS_SDist8 = New System.Windows.Forms.Label()
        Me.TS_SDist7 = New System.Windows.Forms.Label()
        Me.Sort_SDist = New System.Windows.Forms.Label()
        Me.Back_Buy = New System.Windows.Forms.Label()
        Me.Back_Sell = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Back_Stations = New System.Windows.Forms.Label()
        Me.Sort_EDist_Icon = New System.Windows.Forms.Label()
        Me.BTN_AddStation = New System.Windows.Forms.Label()
        Me.BTN_CancelStation = New System.Windows.Forms.Label()
        Me.Label_DistEnd = New System.Windows.Forms.Label()
        Me.Label_ProfitTotal = New System.Windows.Forms.Label()
        Me.Value_ProfitTotal1 = New System.Windows.Forms.Label()
        Me.Value_DistEnd1 = New System.Windows.Forms.Label()
        Me.Value_ProfitTotal2 = New System.Windows.Forms.Label()
        Me.Value_DistEnd2 = New System.Windows.Forms.Label()
        Me.Value_ProfitTotal3 = New System.Windows.Forms.Label()
        Me.Value_DistEnd3 = New System.Windows.Forms.Label()
        Me.Value_ProfitTotal6 = New System.Windows.Forms.Label()
        Me.Value_DistEnd6 = New System.Windows.Forms.Label()
        Me.Value_ProfitTotal5 = New System.Windows.Forms.Label()
        Me.Value_DistEnd5 = New System.Windows.Forms.Label()
        Me.Value_ProfitTotal4 = New System.Windows.Forms.Label()
        Me.Value_DistEnd4 = New System.Windows.Forms.Label()
        Me.VDiv2 = New System.Windows.Forms.Label()
        Me.VDiv1 = New System.Windows.Forms.Label()
        Me.HDiv6 = New System.Windows.Forms.Label()
        Me.HDiv5 = New System.Windows.Forms.Label()
        Me.HDiv4 = New System.Windows.Forms.Label()
        Me.HDiv1 = New System.Windows.Forms.Label()
        Me.HDiv3 = New System.Windows.Forms.Label()
        Me.HDiv2 = New System.Windows.Forms.Label()
        Me.VDiv12 = New System.Windows.Forms.Label()
        Me.VDiv11 = New System.Windows.Forms.Label()
        Me.HDiv16 = New System.Windows.Forms.Label()
        Me.HDiv15 = New System.Windows.Forms.Label()
        Me.HDiv14 = New System.Windows.Forms.Label()
        Me.HDiv11 = New System.Windows.Forms.Label()
        Me.HDiv13 = New System.Windows.Forms.Label()
        Me.HDiv12 = New System.Windows.Forms.Label()
        Me.VDiv22 = New System.Windows.Forms.Label()
        Me.VDiv21 = New System.Windows.Forms.Label()
        Me.HDiv26 = New System.Windows.Forms.Label()
        Me.HDiv25 = New System.Windows.Forms.Label()
        Me.HDiv24 = New System.Windows.Forms.Label()
        Me.HDiv21 = New System.Windows.Forms.Label()
        Me.HDiv23 = New System.Windows.Forms.Label()
        Me.HDiv22 = New System.Windows.Forms.Label()
        Me.VDiv32 = New System.Windows.Forms.Label()
        Me.VDiv31 = New System.Windows.Forms.Label()
        Me.HDiv36 = New System.Windows.Forms.Label()
        Me.HDiv35 = New System.Windows.Forms.Label()
        Me.HDiv34 = New System.Windows.Forms.Label()
        Me.HDiv31 = New System.Windows.Forms.Label()
        Me.HDiv33 = New System.Windows.Forms.Label()
        Me.HDiv32 = New System.Windows.Forms.Label()
        Me.VDiv62 = New System.Windows.Forms.Label()
        Me.VDiv61 = New System.Windows.Forms.Label()
        Me.HDiv66 = New System.Windows.Forms.Label()
        Me.HDiv65 = New System.Windows.Forms.Label()
        Me.HDiv64 = New System.Windows.Forms.Label()
        Me.HDiv61 = New System.Windows.Forms.Label()
        Me.HDiv63 = New System.Windows.Forms.Label()
        Me.HDiv62 = New System.Windows.Forms.Label()
        Me.VDiv52 = New System.Windows.Forms.Label()
        Me.VDiv51 = New System.Windows.Forms.Label()
        Me.HDiv56 = New System.Windows.Forms.Label()
        Me.HDiv55 = New System.Windows.Forms.Label()
        Me.HDiv54 = New System.Windows.Forms.Label()
        Me.HDiv51 = New System.Windows.Forms.Label()
        Me.HDiv53 = New System.Windows.Forms.Label()
        Me.HDiv52 = New System.Windows.Forms.Label()
        Me.VDiv42 = New System.Windows.Forms.Label()
        Me.VDiv41 = New System.Windows.Forms.Label()
        Me.HDiv46 = New System.Windows.Forms.Label()
        Me.HDiv45 = New System.Windows.Forms.Label()
        Me.HDiv44 = New System.Windows.Forms.Label()
        Me.HDiv41 = New System.Windows.Forms.Label()
        Me.HDiv43 = New System.Windows.Forms.Label()
        Me.HDiv42 = New System.Windows.Forms.Label()
        Me.Label_StationFaction = New System.Windows.Forms.Label()
        Me.Value_StationFaction1 = New System.Windows.Forms.Label()
        Me.Value_StationFaction2 = New System.Windows.Forms.Label()
        Me.Value_StationFaction3 = New System.Windows.Forms.Label()
        Me.Value_StationFaction6 = New System.Windows.Forms.Label()
        Me.Value_StationFaction5 = New System.Windows.Forms.Label()
        Me.Value_StationFaction4 = New System.Windows.Forms.Label()
        Me.Value_MarketCount = New System.Windows.Forms.Label()
        Me.BTN_SControl1 = New System.Windows.Forms.Label()
        Me.BTN_SControl2 = New System.Windows.Forms.Label()
        Me.BTN_SControl3 = New System.Windows.Forms.Label()
        Me.BTN_SControl6 = New System.Windows.Forms.Label()
        Me.BTN_SControl5 = New System.Windows.Forms.Label()
        Me.BTN_SControl4 = New System.Windows.Forms.Label()
        Me.TB_Name = New System.Windows.Forms.TextBox()
        Me.SE_Profit6 = New System.Windows.Forms.Label()
        Me.SE_Profit5 = New System.Windows.Forms.Label()
        Me.SE_Profit4 = New System.Windows.Forms.Label()
        Me.SE_Profit3 = New System.Windows.Forms.Label()
        Me.SE_Profit2 = New System.Windows.Forms.Label()
        Me.SE_Profit1 = New System.Windows.Forms.Label()
        Me.TXT_FProfit = New System.Windows.Forms.Label()
        Me.SE_Markets6 = New System.Windows.Forms.Label()
        Me.SE_Markets5 = New System.Windows.Forms.Label()
        Me.SE_Markets4 = New System.Windows.Forms.Label()
        Me.SE_Markets3 = New System.Windows.Forms.Label()
        Me.SE_Markets2 = New System.Windows.Forms.Label()
        Me.SE_Markets1 = New System.Windows.Forms.Label()
        Me.TXT_FMarkets = New System.Windows.Forms.Label()
        Me.WaitForBuyGoodsCalc = New System.Windows.Forms.PictureBox()
        Me.Info_SystemSecurity = New System.Windows.Forms.PictureBox()
        Me.TF_Security_Medium = New System.Windows.Forms.Label()
        Me.TXT_Security_Medium = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TXT_Filter_SystemSecurity = New System.Windows.Forms.Label()
        Me.TF_Security_Low = New System.Windows.Forms.Label()
        Me.TXT_Security_Low = New System.Windows.Forms.Label()
        Me.TF_Security_Anarchy = New System.Windows.Forms.Label()
        Me.TXT_Security_Anarchy = New System.Windows.Forms.Label()
        Me.Info_Cargo = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Value_Cargo = New System.Windows.Forms.Label()
        Me.TXT_Cargo = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.LV_Names = New System.Windows.Forms.ListBox()
        Me.SE_Profit7 = New System.Windows.Forms.Label()
        Me.SE_Markets7 = New System.Windows.Forms.Label()
        Me.SE_Avg7 = New System.Windows.Forms.Label()
        Me.SE_Select7 = New System.Windows.Forms.Label()
        Me.SE_Stock7 = New System.Windows.Forms.Label()
        Me.SE_Balance7 = New System.Windows.Forms.Label()
        Me.SE_Price7 = New System.Windows.Forms.Label()
        Me.SE_Back7 = New System.Windows.Forms.Label()
        Me.SI_Avg7 = New System.Windows.Forms.Label()
        Me.SI_Stock7 = New System.Windows.Forms.Label()
        Me.SI_Balance7 = New System.Windows.Forms.Label()
        Me.SI_Price7 = New System.Windows.Forms.Label()
        Me.SI_Select7 = New System.Windows.Forms.Label()
        Me.SI_Back7 = New System.Windows.Forms.Label()
        Me.WaitForSellGoodsCalc = New System.Windows.Forms.PictureBox()
        Me.Sort_Profit_Icon = New System.Windows.Forms.Label()
        Me.TS_Profit10 = New System.Windows.Forms.Label()
        Me.TS_Profit9 = New System.Windows.Forms.Label()
        Me.Sort_Profit = New System.Windows.Forms.Label()
        Me.TS_Profit8 = New System.Windows.Forms.Label()
        Me.TS_Profit1 = New System.Windows.Forms.Label()
        Me.TS_Profit7 = New System.Windows.Forms.Label()
        Me.TS_Profit2 = New System.Windows.Forms.Label()
        Me.TS_Profit6 = New System.Windows.Forms.Label()
        Me.TS_Profit3 = New System.Windows.Forms.Label()
        Me.TS_Profit5 = New System.Windows.Forms.Label()
        Me.TS_Profit4 = New System.Windows.Forms.Label()
        Me.TF_Security_High = New System.Windows.Forms.Label()
        Me.TXT_Security_High = New System.Windows.Forms.Label()
        Me.FRM_NavPath = New System.Windows.Forms.Panel()
        Me.BTN_NavPath = New System.Windows.Forms.Label()
        Me.Sort_SDistStar_Icon = New System.Windows.Forms.Label()
        Me.Sort_SDistStar = New System.Windows.Forms.Label()
        Me.TS_SDistStar1 = New System.Windows.Forms.Label()
        Me.TS_SDistStar2 = New System.Windows.Forms.Label()
        Me.TS_SDistStar3 = New System.Windows.Forms.Label()
        Me.TS_SDistStar4 = New System.Windows.Forms.Label()
        Me.TS_SDistStar10 = New System.Windows.Forms.Label()
        Me.TS_SDistStar5 = New System.Windows.Forms.Label()
        Me.TS_SDistStar9 = New System.Windows.Forms.Label()
        Me.TS_SDistStar6 = New System.Windows.Forms.Label()
        Me.TS_SDistStar8 = New System.Windows.Forms.Label()
        Me.TS_SDistStar7 = New System.Windows.Forms.Label()
        Me.SS_Label = New System.Windows.Forms.Label()
        Me.BTN_Delete = New System.Windows.Forms.Label()
        Me.BTN_Save = New System.Windows.Forms.Label()
        Me.BTN_Load = New System.Windows.Forms.Label()
        Me.BTN_Clear = New System.Windows.Forms.Label()
        Me.BTN_Start = New System.Windows.Forms.Label()
        Me.BTN_Preview = New System.Windows.Forms.Label()
        Me.TS_Scrollbar = New System.Windows.Forms.VScrollBar()
        Me.TS_Discount10 = New System.Windows.Forms.Label()
        Me.TS_EDist10 = New System.Windows.Forms.Label()
        Me.TS_Discount9 = New System.Windows.Forms.Label()
        Me.TS_Alleg10 = New System.Windows.Forms.Label()
        Me.TS_Discount8 = New System.Windows.Forms.Label()
        Me.TS_EDist9 = New System.Windows.Forms.Label()
        Me.TS_Discount7 = New System.Windows.Forms.Label()
        Me.TS_Eco10 = New System.Windows.Forms.Label()
        Me.TS_Discount6 = New System.Windows.Forms.Label()
        Me.TS_EDist8 = New System.Windows.Forms.Label()
        Me.TS_Discount5 = New System.Windows.Forms.Label()
        Me.TS_Alleg9 = New System.Windows.Forms.Label()
        Me.TS_Discount4 = New System.Windows.Forms.Label()
        Me.TS_EDist7 = New System.Windows.Forms.Label()
        Me.TS_Discount3 = New System.Windows.Forms.Label()
        Me.Sort_Alleg = New System.Windows.Forms.Label()
        Me.TS_Discount2 = New System.Windows.Forms.Label()
        Me.TS_EDist6 = New System.Windows.Forms.Label()
        Me.TS_Discount1 = New System.Windows.Forms.Label()
        Me.FRM_Filter.SuspendLayout()
        CType(Me.Info_SystemSecurity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_Cargo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_Commodity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_Pad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_AllegianceFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_MarketFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_DataAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_ProfitUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_StarDistance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_MarketDistance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_SearchRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_MoveToExcluded, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_MoveToSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_Stock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Values.SuspendLayout()
        Me.Station_Panel1.SuspendLayout()
        CType(Me.Value_StationType1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Station_Panel2.SuspendLayout()
        CType(Me.Value_StationType2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Station_Panel3.SuspendLayout()
        CType(Me.Value_StationType3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Station_Panel6.SuspendLayout()
        CType(Me.Value_StationType6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Station_Panel5.SuspendLayout()
        CType(Me.Value_StationType5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Station_Panel4.SuspendLayout()
        CType(Me.Value_StationType4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_TS_Select.SuspendLayout()
        CType(Me.WaitForSellGoodsCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WaitForBuyGoodsCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WaitForStationCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_RouteSummary.SuspendLayout()
        CType(Me.PictureRoute, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_NavPath.SuspendLayout()
        Me.SuspendLayout()
        '
        'BTN_Start
        '
        Me.BTN_Start.BackColor = System.Drawing.Color.Black
        Me.BTN_Start.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Start.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Start.ForeColor = System.Drawing.Color.White
        Me.BTN_Start.Location = New System.Drawing.Point(219, 112)
        Me.BTN_Start.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Start.Name = "BTN_Start"
        Me.BTN_Start.Size = New System.Drawing.Size(350, 37)
        Me.BTN_Start.TabIndex = 1474
        Me.BTN_Start.Text = "START ROUTE"
        Me.BTN_Start.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Preview
        '
        Me.BTN_Preview.BackColor = System.Drawing.Color.Black
        Me.BTN_Preview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Preview.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Preview.ForeColor = System.Drawing.Color.White
        Me.BTN_Preview.Location = New System.Drawing.Point(582, 112)
        Me.BTN_Preview.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Preview.Name = "BTN_Preview"
        Me.BTN_Preview.Size = New System.Drawing.Size(350, 37)
        Me.BTN_Preview.TabIndex = 1475
        Me.BTN_Preview.Text = "PREVIEW ROUTE"
        Me.BTN_Preview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Load
        '
        Me.BTN_Load.BackColor = System.Drawing.Color.Black
        Me.BTN_Load.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Load.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Load.ForeColor = System.Drawing.Color.White
        Me.BTN_Load.Location = New System.Drawing.Point(945, 112)
        Me.BTN_Load.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Load.Name = "BTN_Load"
        Me.BTN_Load.Size = New System.Drawing.Size(350, 37)
        Me.BTN_Load.TabIndex = 1476
        Me.BTN_Load.Text = "LOAD ROUTE"
        Me.BTN_Load.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Save
        '
        Me.BTN_Save.BackColor = System.Drawing.Color.Black
        Me.BTN_Save.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Save.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Save.ForeColor = System.Drawing.Color.White
        Me.BTN_Save.Location = New System.Drawing.Point(1308, 112)
        Me.BTN_Save.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Save.Name = "BTN_Save"
        Me.BTN_Save.Size = New System.Drawing.Size(350, 37)
        Me.BTN_Save.TabIndex = 1477
        Me.BTN_Save.Text = "SAVE ROUTE"
        Me.BTN_Save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Delete
        '
        Me.BTN_Delete.BackColor = System.Drawing.Color.Black
        Me.BTN_Delete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Delete.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Delete.ForeColor = System.Drawing.Color.White
        Me.BTN_Delete.Location = New System.Drawing.Point(1671, 112)
        Me.BTN_Delete.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Delete.Name = "BTN_Delete"
        Me.BTN_Delete.Size = New System.Drawing.Size(350, 37)
        Me.BTN_Delete.TabIndex = 1478
        Me.BTN_Delete.Text = "DELETE ROUTE"
        Me.BTN_Delete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Clear
        '
        Me.BTN_Clear.BackColor = System.Drawing.Color.Black
        Me.BTN_Clear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Clear.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Clear.ForeColor = System.Drawing.Color.White
        Me.BTN_Clear.Location = New System.Drawing.Point(2034, 112)
        Me.BTN_Clear.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Clear.Name = "BTN_Clear"
        Me.BTN_Clear.Size = New System.Drawing.Size(350, 37)
        Me.BTN_Clear.TabIndex = 1479
        Me.BTN_Clear.Text = "CLEAR ROUTE"
        Me.BTN_Clear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sort_DataAge
        '
        Me.Sort_DataAge.BackColor = System.Drawing.Color.Black
        Me.Sort_DataAge.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sort_DataAge.ForeColor = System.Drawing.Color.White
        Me.Sort_DataAge.Location = New System.Drawing.Point(2190, 74)
        Me.Sort_DataAge.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_DataAge.Name = "Sort_DataAge"
        Me.Sort_DataAge.Size = New System.Drawing.Size(118, 31)
        Me.Sort_DataAge.TabIndex = 1503
        '
        'TS_Station1
        '
        Me.TS_Station1.AutoEllipsis = True
        Me.TS_Station1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Station1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Station1.ForeColor = System.Drawing.Color.White
        Me.TS_Station1.Location = New System.Drawing.Point(308, 118)
        Me.TS_Station1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Station1.Name = "TS_Station1"
        Me.TS_Station1.Size = New System.Drawing.Size(300, 31)
        Me.TS_Station1.TabIndex = 1040
        Me.TS_Station1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TS_Station2
        '
        Me.TS_Station2.AutoEllipsis = True
        Me.TS_Station2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Station2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Station2.ForeColor = System.Drawing.Color.White
        Me.TS_Station2.Location = New System.Drawing.Point(308, 165)
        Me.TS_Station2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Station2.Name = "TS_Station2"
        Me.TS_Station2.Size = New System.Drawing.Size(300, 31)
        Me.TS_Station2.TabIndex = 1041
        Me.TS_Station2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TS_Station3
        '
        Me.TS_Station3.AutoEllipsis = True
        Me.TS_Station3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Station3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Station3.ForeColor = System.Drawing.Color.White
        Me.TS_Station3.Location = New System.Drawing.Point(308, 211)
        Me.TS_Station3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Station3.Name = "TS_Station3"
        Me.TS_Station3.Size = New System.Drawing.Size(300, 31)
        Me.TS_Station3.TabIndex = 1042
        Me.TS_Station3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TS_Station4
        '
        Me.TS_Station4.AutoEllipsis = True
        Me.TS_Station4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Station4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Station4.ForeColor = System.Drawing.Color.White
        Me.TS_Station4.Location = New System.Drawing.Point(308, 257)
        Me.TS_Station4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Station4.Name = "TS_Station4"
        Me.TS_Station4.Size = New System.Drawing.Size(300, 31)
        Me.TS_Station4.TabIndex = 1043
        Me.TS_Station4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TS_Station6
        '
        Me.TS_Station6.AutoEllipsis = True
        Me.TS_Station6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Station6.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Station6.ForeColor = System.Drawing.Color.White
        Me.TS_Station6.Location = New System.Drawing.Point(308, 349)
        Me.TS_Station6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Station6.Name = "TS_Station6"
        Me.TS_Station6.Size = New System.Drawing.Size(300, 31)
        Me.TS_Station6.TabIndex = 1045
        Me.TS_Station6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TS_Station7
        '
        Me.TS_Station7.AutoEllipsis = True
        Me.TS_Station7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Station7.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Station7.ForeColor = System.Drawing.Color.White
        Me.TS_Station7.Location = New System.Drawing.Point(308, 395)
        Me.TS_Station7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Station7.Name = "TS_Station7"
        Me.TS_Station7.Size = New System.Drawing.Size(300, 31)
        Me.TS_Station7.TabIndex = 1046
        Me.TS_Station7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TS_Station8
        '
        Me.TS_Station8.AutoEllipsis = True
        Me.TS_Station8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Station8.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Station8.ForeColor = System.Drawing.Color.White
        Me.TS_Station8.Location = New System.Drawing.Point(308, 442)
        Me.TS_Station8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Station8.Name = "TS_Station8"
        Me.TS_Station8.Size = New System.Drawing.Size(300, 31)
        Me.TS_Station8.TabIndex = 1047
        Me.TS_Station8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TS_Station9
        '
        Me.TS_Station9.AutoEllipsis = True
        Me.TS_Station9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Station9.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Station9.ForeColor = System.Drawing.Color.White
        Me.TS_Station9.Location = New System.Drawing.Point(308, 488)
        Me.TS_Station9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Station9.Name = "TS_Station9"
        Me.TS_Station9.Size = New System.Drawing.Size(300, 31)
        Me.TS_Station9.TabIndex = 1048
        Me.TS_Station9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TS_Station10
        '
        Me.TS_Station10.AutoEllipsis = True
        Me.TS_Station10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Station10.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Station10.ForeColor = System.Drawing.Color.White
        Me.TS_Station10.Location = New System.Drawing.Point(308, 534)
        Me.TS_Station10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Station10.Name = "TS_Station10"
        Me.TS_Station10.Size = New System.Drawing.Size(300, 31)
        Me.TS_Station10.TabIndex = 1049
        Me.TS_Station10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TS_Update1
        '
        Me.TS_Update1.AutoEllipsis = True
        Me.TS_Update1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Update1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Update1.ForeColor = System.Drawing.Color.White
        Me.TS_Update1.Location = New System.Drawing.Point(2190, 118)
        Me.TS_Update1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Update1.Name = "TS_Update1"
        Me.TS_Update1.Size = New System.Drawing.Size(118, 31)
        Me.TS_Update1.TabIndex = 1580
        Me.TS_Update1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Update2
        '
        Me.TS_Update2.AutoEllipsis = True
        Me.TS_Update2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Update2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Update2.ForeColor = System.Drawing.Color.White
        Me.TS_Update2.Location = New System.Drawing.Point(2190, 165)
        Me.TS_Update2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Update2.Name = "TS_Update2"
        Me.TS_Update2.Size = New System.Drawing.Size(118, 31)
        Me.TS_Update2.TabIndex = 1581
        Me.TS_Update2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Update3
        '
        Me.TS_Update3.AutoEllipsis = True
        Me.TS_Update3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Update3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Update3.ForeColor = System.Drawing.Color.White
        Me.TS_Update3.Location = New System.Drawing.Point(2190, 211)
        Me.TS_Update3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Update3.Name = "TS_Update3"
        Me.TS_Update3.Size = New System.Drawing.Size(118, 31)
        Me.TS_Update3.TabIndex = 1582
        Me.TS_Update3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Update4
        '
        Me.TS_Update4.AutoEllipsis = True
        Me.TS_Update4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Update4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Update4.ForeColor = System.Drawing.Color.White
        Me.TS_Update4.Location = New System.Drawing.Point(2190, 257)
        Me.TS_Update4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Update4.Name = "TS_Update4"
        Me.TS_Update4.Size = New System.Drawing.Size(118, 31)
        Me.TS_Update4.TabIndex = 1583
        Me.TS_Update4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Update5
        '
        Me.TS_Update5.AutoEllipsis = True
        Me.TS_Update5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Update5.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Update5.ForeColor = System.Drawing.Color.White
        Me.TS_Update5.Location = New System.Drawing.Point(2190, 303)
        Me.TS_Update5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Update5.Name = "TS_Update5"
        Me.TS_Update5.Size = New System.Drawing.Size(118, 31)
        Me.TS_Update5.TabIndex = 1584
        Me.TS_Update5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Update6
        '
        Me.TS_Update6.AutoEllipsis = True
        Me.TS_Update6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Update6.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Update6.ForeColor = System.Drawing.Color.White
        Me.TS_Update6.Location = New System.Drawing.Point(2190, 349)
        Me.TS_Update6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Update6.Name = "TS_Update6"
        Me.TS_Update6.Size = New System.Drawing.Size(118, 31)
        Me.TS_Update6.TabIndex = 1585
        Me.TS_Update6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Update7
        '
        Me.TS_Update7.AutoEllipsis = True
        Me.TS_Update7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Update7.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Update7.ForeColor = System.Drawing.Color.White
        Me.TS_Update7.Location = New System.Drawing.Point(2190, 395)
        Me.TS_Update7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Update7.Name = "TS_Update7"
        Me.TS_Update7.Size = New System.Drawing.Size(118, 31)
        Me.TS_Update7.TabIndex = 1586
        Me.TS_Update7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Update8
        '
        Me.TS_Update8.AutoEllipsis = True
        Me.TS_Update8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Update8.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Update8.ForeColor = System.Drawing.Color.White
        Me.TS_Update8.Location = New System.Drawing.Point(2190, 442)
        Me.TS_Update8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Update8.Name = "TS_Update8"
        Me.TS_Update8.Size = New System.Drawing.Size(118, 31)
        Me.TS_Update8.TabIndex = 1587
        Me.TS_Update8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Update9
        '
        Me.TS_Update9.AutoEllipsis = True
        Me.TS_Update9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Update9.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Update9.ForeColor = System.Drawing.Color.White
        Me.TS_Update9.Location = New System.Drawing.Point(2190, 488)
        Me.TS_Update9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Update9.Name = "TS_Update9"
        Me.TS_Update9.Size = New System.Drawing.Size(118, 31)
        Me.TS_Update9.TabIndex = 1588
        Me.TS_Update9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Update10
        '
        Me.TS_Update10.AutoEllipsis = True
        Me.TS_Update10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Update10.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Update10.ForeColor = System.Drawing.Color.White
        Me.TS_Update10.Location = New System.Drawing.Point(2190, 534)
        Me.TS_Update10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Update10.Name = "TS_Update10"
        Me.TS_Update10.Size = New System.Drawing.Size(118, 31)
        Me.TS_Update10.TabIndex = 1589
        Me.TS_Update10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PB_Stations
        '
        Me.PB_Stations.Location = New System.Drawing.Point(578, 20)
        Me.PB_Stations.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PB_Stations.Name = "PB_Stations"
        Me.PB_Stations.Size = New System.Drawing.Size(1214, 35)
        Me.PB_Stations.TabIndex = 1364
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
    End Sub

End Class
