Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Cartography))
        Me.Value_FP_Waypoint1 = New System.Windows.Forms.Label()
        Me.BTN_Up_WP1_WD3 = New System.Windows.Forms.Label()
        Me.Value_FP_StartSystem = New System.Windows.Forms.Label()
        Me.TLine_FlightPlan = New System.Windows.Forms.Label()
        Me.TXT_FlightPlan = New System.Windows.Forms.Label()
        Me.BTN_AddSystemToDatabase = New System.Windows.Forms.Label()
        Me.Value_SystemWaypoint = New System.Windows.Forms.Label()
        Me.TXT_SystemWaypoint = New System.Windows.Forms.Label()
        Me.Value_ExplorationName = New System.Windows.Forms.Label()
        Me.TXT_ExplorationName = New System.Windows.Forms.Label()
        Me.Panel_ExplorationSystemInfo = New System.Windows.Forms.Panel()
        Me.BTN_SaveNotes = New System.Windows.Forms.Label()
        Me.SSC_Distance5 = New System.Windows.Forms.Label()
        Me.SSC_Class5 = New System.Windows.Forms.Label()
        Me.SSC_Value5 = New System.Windows.Forms.Label()
        Me.SSC_Name5 = New System.Windows.Forms.Label()
        Me.SSC_Back5 = New System.Windows.Forms.Label()
        Me.SSC_Pic5 = New System.Windows.Forms.PictureBox()
        Me.SSC_Distance4 = New System.Windows.Forms.Label()
        Me.SSC_Class4 = New System.Windows.Forms.Label()
        Me.SSC_Value4 = New System.Windows.Forms.Label()
        Me.SSC_Name4 = New System.Windows.Forms.Label()
        Me.SSC_Back4 = New System.Windows.Forms.Label()
        Me.SSC_Pic4 = New System.Windows.Forms.PictureBox()
        Me.SSC_Distance3 = New System.Windows.Forms.Label()
        Me.SSC_Class3 = New System.Windows.Forms.Label()
        Me.SSC_Value3 = New System.Windows.Forms.Label()
        Me.SSC_Name3 = New System.Windows.Forms.Label()
        Me.SSC_Back3 = New System.Windows.Forms.Label()
        Me.SSC_Pic3 = New System.Windows.Forms.PictureBox()
        Me.SSC_Distance2 = New System.Windows.Forms.Label()
        Me.SSC_Class2 = New System.Windows.Forms.Label()
        Me.SSC_Value2 = New System.Windows.Forms.Label()
        Me.SSC_Name2 = New System.Windows.Forms.Label()
        Me.SSC_Back2 = New System.Windows.Forms.Label()
        Me.SSC_Pic2 = New System.Windows.Forms.PictureBox()
        Me.SSC_Distance1 = New System.Windows.Forms.Label()
        Me.SSC_Class1 = New System.Windows.Forms.Label()
        Me.TXT_NoImage = New System.Windows.Forms.Label()
        Me.SSC_Value1 = New System.Windows.Forms.Label()
        Me.SSC_Name1 = New System.Windows.Forms.Label()
        Me.SB_Content = New System.Windows.Forms.VScrollBar()
        Me.SSC_Back1 = New System.Windows.Forms.Label()
        Me.SSC_Pic1 = New System.Windows.Forms.PictureBox()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.TXT_SystemContent = New System.Windows.Forms.Label()
        Me.Value_SystemNotes = New System.Windows.Forms.TextBox()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.TXT_SystemNotes = New System.Windows.Forms.Label()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Value_NumberEarth = New System.Windows.Forms.Label()
        Me.TXT_NumberEarth = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Value_NumberTerra = New System.Windows.Forms.Label()
        Me.TXT_NumberTerra = New System.Windows.Forms.Label()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Value_NumberPlanets = New System.Windows.Forms.Label()
        Me.TXT_NumberPlanets = New System.Windows.Forms.Label()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.Value_SystemTime = New System.Windows.Forms.Label()
        Me.TXT_SystemTime = New System.Windows.Forms.Label()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Value_DistanceSol = New System.Windows.Forms.Label()
        Me.TXT_DistanceSol = New System.Windows.Forms.Label()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.Value_DistanceGalCore = New System.Windows.Forms.Label()
        Me.TXT_DistanceGalCore = New System.Windows.Forms.Label()
        Me.Label274 = New System.Windows.Forms.Label()
        Me.Value_DistanceLastWP = New System.Windows.Forms.Label()
        Me.TXT_DistanceLastWP = New System.Windows.Forms.Label()
        Me.BTN_AddSystemMap = New System.Windows.Forms.Label()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.TXT_TimeStats2 = New System.Windows.Forms.Label()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.TXT_DestinationBoard = New System.Windows.Forms.Label()
        Me.Value_SystemValue = New System.Windows.Forms.Label()
        Me.TXT_SystemValue = New System.Windows.Forms.Label()
        Me.Label288 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.Value_NumberStars = New System.Windows.Forms.Label()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Value_SystemVisited = New System.Windows.Forms.Label()
        Me.TXT_SystemCoords = New System.Windows.Forms.Label()
        Me.Value_DistanceJumped = New System.Windows.Forms.Label()
        Me.TXT_SystemVisited = New System.Windows.Forms.Label()
        Me.PIC_SystemMap = New System.Windows.Forms.PictureBox()
        Me.TXT_SystemName = New System.Windows.Forms.Label()
        Me.TXT_DistanceJumped = New System.Windows.Forms.Label()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.TXT_NumberStars = New System.Windows.Forms.Label()
        Me.Value_DistanceEnd = New System.Windows.Forms.Label()
        Me.Value_DistanceNextWP = New System.Windows.Forms.Label()
        Me.TXT_DistanceNextWP = New System.Windows.Forms.Label()
        Me.Value_DistanceStart = New System.Windows.Forms.Label()
        Me.TXT_DistanceStart = New System.Windows.Forms.Label()
        Me.TXT_DistanceEnd = New System.Windows.Forms.Label()
        Me.Value_SystemExtent = New System.Windows.Forms.Label()
        Me.TXT_SystemExtent = New System.Windows.Forms.Label()
        Me.Panel_ShipSummary = New System.Windows.Forms.Panel()
        Me.BTN_AllModules = New System.Windows.Forms.Label()
        Me.MD_PIC_Aim4 = New System.Windows.Forms.PictureBox()
        Me.MD_PIC_Aim3 = New System.Windows.Forms.PictureBox()
        Me.MD_PIC_Aim2 = New System.Windows.Forms.PictureBox()
        Me.MD_PIC_Aim1 = New System.Windows.Forms.PictureBox()
        Me.BTN_UtilityMounts = New System.Windows.Forms.Label()
        Me.MD_Mod8Value4 = New System.Windows.Forms.Label()
        Me.BTN_Hardpoints = New System.Windows.Forms.Label()
        Me.MD_Mod8Name4 = New System.Windows.Forms.Label()
        Me.BTN_OptionalInternal = New System.Windows.Forms.Label()
        Me.MD_Mod4Value4 = New System.Windows.Forms.Label()
        Me.BTN_CoreInternal = New System.Windows.Forms.Label()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.MD_Mod4Name4 = New System.Windows.Forms.Label()
        Me.MD_Mod7Value4 = New System.Windows.Forms.Label()
        Me.MD_Mod7Name4 = New System.Windows.Forms.Label()
        Me.MD_Mod3Value4 = New System.Windows.Forms.Label()
        Me.MD_Mod3Name4 = New System.Windows.Forms.Label()
        Me.MD_Mod6Value4 = New System.Windows.Forms.Label()
        Me.MD_Mod6Name4 = New System.Windows.Forms.Label()
        Me.MD_Mod2Value4 = New System.Windows.Forms.Label()
        Me.MD_Mod2Name4 = New System.Windows.Forms.Label()
        Me.MD_Mod5Value4 = New System.Windows.Forms.Label()
        Me.MD_Mod5Name4 = New System.Windows.Forms.Label()
        Me.MD_Mod1Value4 = New System.Windows.Forms.Label()
        Me.MD_Mod1Name4 = New System.Windows.Forms.Label()
        Me.MD_EEQuality4 = New System.Windows.Forms.Label()
        Me.MD_EELevel4 = New System.Windows.Forms.Label()
        Me.MD_EEBlueprint4 = New System.Windows.Forms.Label()
        Me.MD_EEEngineer4 = New System.Windows.Forms.Label()
        Me.MD_EEName4 = New System.Windows.Forms.Label()
        Me.MD_PIC_Type4 = New System.Windows.Forms.PictureBox()
        Me.MD_Health4 = New System.Windows.Forms.Label()
        Me.MD_Active4 = New System.Windows.Forms.Label()
        Me.MD_Priority4 = New System.Windows.Forms.Label()
        Me.MD_Storage4 = New System.Windows.Forms.Label()
        Me.MD_Mag4 = New System.Windows.Forms.Label()
        Me.MD_Name4 = New System.Windows.Forms.Label()
        Me.MD_Type4 = New System.Windows.Forms.Label()
        Me.MD_Back4 = New System.Windows.Forms.Label()
        Me.MD_Mod8Value3 = New System.Windows.Forms.Label()
        Me.MD_Mod8Name3 = New System.Windows.Forms.Label()
        Me.MD_Mod4Value3 = New System.Windows.Forms.Label()
        Me.MD_Mod4Name3 = New System.Windows.Forms.Label()
        Me.MD_Mod7Value3 = New System.Windows.Forms.Label()
        Me.MD_Mod7Name3 = New System.Windows.Forms.Label()
        Me.MD_Mod3Value3 = New System.Windows.Forms.Label()
        Me.MD_Mod3Name3 = New System.Windows.Forms.Label()
        Me.MD_Mod6Value3 = New System.Windows.Forms.Label()
        Me.MD_Mod6Name3 = New System.Windows.Forms.Label()
        Me.MD_Mod2Value3 = New System.Windows.Forms.Label()
        Me.MD_Mod2Name3 = New System.Windows.Forms.Label()
        Me.MD_Mod5Value3 = New System.Windows.Forms.Label()
        Me.MD_Mod5Name3 = New System.Windows.Forms.Label()
        Me.MD_Mod1Value3 = New System.Windows.Forms.Label()
        Me.MD_Mod1Name3 = New System.Windows.Forms.Label()
        Me.MD_EEQuality3 = New System.Windows.Forms.Label()
        Me.MD_EELevel3 = New System.Windows.Forms.Label()
        Me.MD_EEBlueprint3 = New System.Windows.Forms.Label()
        Me.MD_EEEngineer3 = New System.Windows.Forms.Label()
        Me.MD_EEName3 = New System.Windows.Forms.Label()
        Me.MD_PIC_Type3 = New System.Windows.Forms.PictureBox()
        Me.MD_Health3 = New System.Windows.Forms.Label()
        Me.MD_Active3 = New System.Windows.Forms.Label()
        Me.MD_Priority3 = New System.Windows.Forms.Label()
        Me.MD_Storage3 = New System.Windows.Forms.Label()
        Me.MD_Mag3 = New System.Windows.Forms.Label()
        Me.MD_Name3 = New System.Windows.Forms.Label()
        Me.MD_Type3 = New System.Windows.Forms.Label()
        Me.MD_Back3 = New System.Windows.Forms.Label()
        Me.MD_Mod8Value2 = New System.Windows.Forms.Label()
        Me.MD_Mod8Name2 = New System.Windows.Forms.Label()
        Me.MD_Mod4Value2 = New System.Windows.Forms.Label()
        Me.MD_Mod4Name2 = New System.Windows.Forms.Label()
        Me.MD_Mod7Value2 = New System.Windows.Forms.Label()
        Me.MD_Mod7Name2 = New System.Windows.Forms.Label()
        Me.MD_Mod3Value2 = New System.Windows.Forms.Label()
        Me.MD_Mod3Name2 = New System.Windows.Forms.Label()
        Me.MD_Mod6Value2 = New System.Windows.Forms.Label()
        Me.MD_Mod6Name2 = New System.Windows.Forms.Label()
        Me.MD_Mod2Value2 = New System.Windows.Forms.Label()
        Me.MD_Mod2Name2 = New System.Windows.Forms.Label()
        Me.MD_Mod5Value2 = New System.Windows.Forms.Label()
        Me.MD_Mod5Name2 = New System.Windows.Forms.Label()
        Me.MD_Mod1Value2 = New System.Windows.Forms.Label()
        Me.MD_Mod1Name2 = New System.Windows.Forms.Label()
        Me.MD_EEQuality2 = New System.Windows.Forms.Label()
        Me.MD_EELevel2 = New System.Windows.Forms.Label()
        Me.MD_EEBlueprint2 = New System.Windows.Forms.Label()
        Me.MD_EEEngineer2 = New System.Windows.Forms.Label()
        Me.MD_EEName2 = New System.Windows.Forms.Label()
        Me.MD_PIC_Type2 = New System.Windows.Forms.PictureBox()
        Me.MD_Health2 = New System.Windows.Forms.Label()
        Me.MD_Active2 = New System.Windows.Forms.Label()
        Me.MD_Priority2 = New System.Windows.Forms.Label()
        Me.MD_Storage2 = New System.Windows.Forms.Label()
        Me.MD_Mag2 = New System.Windows.Forms.Label()
        Me.MD_Name2 = New System.Windows.Forms.Label()
        Me.MD_Type2 = New System.Windows.Forms.Label()
        Me.MD_Back2 = New System.Windows.Forms.Label()
        Me.SB_Modules = New System.Windows.Forms.VScrollBar()
        Me.MD_Mod8Value1 = New System.Windows.Forms.Label()
        Me.MD_Mod8Name1 = New System.Windows.Forms.Label()
        Me.MD_Mod4Value1 = New System.Windows.Forms.Label()
        Me.MD_Mod4Name1 = New System.Windows.Forms.Label()
        Me.MD_Mod7Value1 = New System.Windows.Forms.Label()
        Me.MD_Mod7Name1 = New System.Windows.Forms.Label()
        Me.MD_Mod3Value1 = New System.Windows.Forms.Label()
        Me.MD_Mod3Name1 = New System.Windows.Forms.Label()
        Me.MD_Mod6Value1 = New System.Windows.Forms.Label()
        Me.MD_Mod6Name1 = New System.Windows.Forms.Label()
        Me.MD_Mod2Value1 = New System.Windows.Forms.Label()
        Me.MD_Mod2Name1 = New System.Windows.Forms.Label()
        Me.MD_Mod5Value1 = New System.Windows.Forms.Label()
        Me.MD_Mod5Name1 = New System.Windows.Forms.Label()
        Me.MD_Mod1Value1 = New System.Windows.Forms.Label()
        Me.MD_Mod1Name1 = New System.Windows.Forms.Label()
        Me.MD_EEQuality1 = New System.Windows.Forms.Label()
        Me.MD_EELevel1 = New System.Windows.Forms.Label()
        Me.MD_EEBlueprint1 = New System.Windows.Forms.Label()
        Me.MD_EEEngineer1 = New System.Windows.Forms.Label()
        Me.MD_EEName1 = New System.Windows.Forms.Label()
        Me.MD_PIC_Type1 = New System.Windows.Forms.PictureBox()
        Me.MD_Health1 = New System.Windows.Forms.Label()
        Me.MD_Active1 = New System.Windows.Forms.Label()
        Me.MD_Priority1 = New System.Windows.Forms.Label()
        Me.MD_Storage1 = New System.Windows.Forms.Label()
        Me.MD_Mag1 = New System.Windows.Forms.Label()
        Me.MD_Name1 = New System.Windows.Forms.Label()
        Me.MD_Type1 = New System.Windows.Forms.Label()
        Me.MD_Back1 = New System.Windows.Forms.Label()
        Me.Value_ShipNameID = New System.Windows.Forms.Label()
        Me.TXT_ShipNameID = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Value_ShipTypeName = New System.Windows.Forms.Label()
        Me.TXT_ShipTypeName = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Value_ShipValues = New System.Windows.Forms.Label()
        Me.TXT_ShipValues = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Value_ShipRanges = New System.Windows.Forms.Label()
        Me.TXT_ShipRanges = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Value_ShipFuel = New System.Windows.Forms.Label()
        Me.TXT_ShipFuel = New System.Windows.Forms.Label()
        Me.Value_ShipMass = New System.Windows.Forms.Label()
        Me.TXT_ShipMass = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Value_ShipCargo = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.ShipPic = New System.Windows.Forms.PictureBox()
        Me.TXT_ShipCargo = New System.Windows.Forms.Label()
        Me.Value_ShipPad = New System.Windows.Forms.Label()
        Me.TXT_ShipPad = New System.Windows.Forms.Label()
        Me.PictureCartography = New System.Windows.Forms.PictureBox()
        Me.FullPanelPic = New System.Windows.Forms.PictureBox()
        Me.Panel_Treeview_StarSystem.SuspendLayout()
        CType(Me.BTN_ClearFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WaitForCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Filter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Filter.SuspendLayout()
        CType(Me.Clear_FLT_PlanetClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Clear_FLT_RingType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Clear_FLT_ReserveLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Clear_FLT_Composition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Clear_FLT_StarClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Clear_FLT_SystemState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Clear_FLT_ObjectName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Markets.SuspendLayout()
        CType(Me.MDD_Service8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDD_Service7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_SystemContent.SuspendLayout()
        CType(Me.PIC_Body10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Body9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Body8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Body7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Body6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Body5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Body4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Body3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Body2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Body1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_SystemMap.SuspendLayout()
        CType(Me.Row8Body6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row8Body5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row8Body4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row8Body3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row8Body2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row8Body1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row7Body6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row7Body5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row7Body4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row7Body3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row7Body2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row7Body1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row6Body6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row6Body5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row6Body4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row6Body3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row6Body2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row6Body1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row5Body6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row5Body5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row5Body4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row5Body3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row5Body2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row5Body1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row4Body6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row4Body5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row4Body4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row4Body3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row4Body2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row4Body1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row3Body6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row3Body5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row3Body4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row3Body3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row3Body2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row3Body1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row2Body6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row2Body5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row2Body4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row2Body3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row2Body2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row2Body1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row1Body6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row1Body5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row1Body4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row1Body3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row1Body2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row1Body1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SunPicture7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SunPicture6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SunPicture5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SunPicture4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SunPicture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SunPicture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SunPicture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_StarDetails.SuspendLayout()
        CType(Me.PIC_Star, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_PlanetDetails.SuspendLayout()
        CType(Me.BTN_SignalData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_RingData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_CompositionData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_AtmosphereData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Planet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_StarInfo.SuspendLayout()
        Me.Panel_PlanetInfo.SuspendLayout()
        CType(Me.INFOB_BTN_SignalData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INFOB_BTN_PlanetRings2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INFOB_BTN_PlanetComposition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INFOB_BTN_PlanetAtmosphere2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_BeltInfo.SuspendLayout()
        Me.Panel_Explore_Menu.SuspendLayout()
        Me.Panel_ExplorationSummary.SuspendLayout()
        CType(Me.Class_Pic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Class_Pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Class_Pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Class_Pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Class_Pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ExplorationCreate.SuspendLayout()
        CType(Me.Wait_For_EDSM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TXT_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Export, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Import, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Remove_EndSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Remove_StartSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Remove_WP9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Remove_WP8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Remove_WP7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Remove_WP6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Remove_WP5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Remove_WP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Remove_WP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Remove_WP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Remove_WP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ExplorationSystemInfo.SuspendLayout()
        CType(Me.SSC_Pic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSC_Pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSC_Pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSC_Pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSC_Pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_SystemMap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ShipSummary.SuspendLayout()
        CType(Me.MD_PIC_Aim4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Aim3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Aim2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Aim1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Type4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Type3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Type2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Type1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShipPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureCartography, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FullPanelPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(140, 66)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(1483, 3)
        Me.Label17.TabIndex = 1303
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Header
        '
        Me.TXT_Header.BackColor = System.Drawing.Color.Black
        Me.TXT_Header.Font = New System.Drawing.Font("Sintony", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Header.ForeColor = System.Drawing.Color.White
        Me.TXT_Header.Location = New System.Drawing.Point(143, 31)
        Me.TXT_Header.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Header.Name = "TXT_Header"
        Me.TXT_Header.Size = New System.Drawing.Size(576, 35)
        Me.TXT_Header.TabIndex = 1302
        Me.TXT_Header.Text = "CARTOGRAPHY DATABASE"
        Me.TXT_Header.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Control
        '
        Me.BTN_Control.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Control.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Control.ForeColor = System.Drawing.Color.Black
        Me.BTN_Control.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Control.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(117, 19)
        Me.BTN_Control.TabIndex = 1301
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Info
        '
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(720, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(200, 19)
        Me.Panel_Info.TabIndex = 1299
        Me.Panel_Info.Text = "CARTOGRAPHY"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Hide
        '
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(1490, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(150, 19)
        Me.BTN_Hide.TabIndex = 1300
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Carto_BG
        '
        Me.Carto_BG.BackColor = System.Drawing.Color.Black
        Me.Carto_BG.ForeColor = System.Drawing.Color.Black
        Me.Carto_BG.Location = New System.Drawing.Point(0, 19)
        Me.Carto_BG.Name = "Carto_BG"
        Me.Carto_BG.Size = New System.Drawing.Size(1640, 876)
        Me.Carto_BG.TabIndex = 1298
        '
        'Panel_Treeview_StarSystem
        '
        Me.Panel_Treeview_StarSystem.BackColor = System.Drawing.Color.Black
        Me.Panel_Treeview_StarSystem.Controls.Add(Me.BTN_SystemInfo)
        Me.Panel_Treeview_StarSystem.Controls.Add(Me.StarListView)
        Me.Panel_Treeview_StarSystem.Controls.Add(Me.BTN_ClearFilter)
        Me.Panel_Treeview_StarSystem.Controls.Add(Me.Line_StarCatalog)
        Me.Panel_Treeview_StarSystem.Controls.Add(Me.BTN_StarCatalog)
        Me.Panel_Treeview_StarSystem.Controls.Add(Me.WaitForCalc)
        Me.Panel_Treeview_StarSystem.Controls.Add(Me.BTN_Filter)
        Me.Panel_Treeview_StarSystem.Controls.Add(Me.ExplorationView)
        Me.Panel_Treeview_StarSystem.Location = New System.Drawing.Point(12, 123)
        Me.Panel_Treeview_StarSystem.Name = "Panel_Treeview_StarSystem"
        Me.Panel_Treeview_StarSystem.Size = New System.Drawing.Size(379, 760)
        Me.Panel_Treeview_StarSystem.TabIndex = 1459
        '
        'BTN_SystemInfo
        '
        Me.BTN_SystemInfo.BackColor = System.Drawing.Color.Black
        Me.BTN_SystemInfo.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SystemInfo.ForeColor = System.Drawing.Color.White
        Me.BTN_SystemInfo.Location = New System.Drawing.Point(190, 1)
        Me.BTN_SystemInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_SystemInfo.Name = "BTN_SystemInfo"
        Me.BTN_SystemInfo.Size = New System.Drawing.Size(121, 32)
        Me.BTN_SystemInfo.TabIndex = 1776
        Me.BTN_SystemInfo.Text = "INFO"
        Me.BTN_SystemInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StarListView
        '
        Me.StarListView.BackColor = System.Drawing.Color.Black
        Me.StarListView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StarListView.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StarListView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StarListView.HideSelection = False
        Me.StarListView.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StarListView.Location = New System.Drawing.Point(0, 40)
        Me.StarListView.Name = "StarListView"
        Me.StarListView.Size = New System.Drawing.Size(379, 720)
        Me.StarListView.TabIndex = 1134
        '
        'BTN_ClearFilter
        '
        Me.BTN_ClearFilter.BackColor = System.Drawing.Color.Black
        Me.BTN_ClearFilter.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_ClearFilter.Image = CType(resources.GetObject("BTN_ClearFilter.Image"), System.Drawing.Image)
        Me.BTN_ClearFilter.Location = New System.Drawing.Point(318, 6)
        Me.BTN_ClearFilter.Name = "BTN_ClearFilter"
        Me.BTN_ClearFilter.Size = New System.Drawing.Size(25, 25)
        Me.BTN_ClearFilter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_ClearFilter.TabIndex = 1773
        Me.BTN_ClearFilter.TabStop = False
        '
        'Line_StarCatalog
        '
        Me.Line_StarCatalog.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line_StarCatalog.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line_StarCatalog.ForeColor = System.Drawing.Color.Black
        Me.Line_StarCatalog.Location = New System.Drawing.Point(1, 33)
        Me.Line_StarCatalog.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line_StarCatalog.Name = "Line_StarCatalog"
        Me.Line_StarCatalog.Size = New System.Drawing.Size(378, 3)
        Me.Line_StarCatalog.TabIndex = 1639
        Me.Line_StarCatalog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_StarCatalog
        '
        Me.BTN_StarCatalog.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_StarCatalog.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_StarCatalog.ForeColor = System.Drawing.Color.Black
        Me.BTN_StarCatalog.Location = New System.Drawing.Point(1, 1)
        Me.BTN_StarCatalog.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_StarCatalog.Name = "BTN_StarCatalog"
        Me.BTN_StarCatalog.Size = New System.Drawing.Size(189, 32)
        Me.BTN_StarCatalog.TabIndex = 1638
        Me.BTN_StarCatalog.Text = "STAR SYSTEMS"
        Me.BTN_StarCatalog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WaitForCalc
        '
        Me.WaitForCalc.BackColor = System.Drawing.Color.Black
        Me.WaitForCalc.Image = CType(resources.GetObject("WaitForCalc.Image"), System.Drawing.Image)
        Me.WaitForCalc.Location = New System.Drawing.Point(350, 3)
        Me.WaitForCalc.Name = "WaitForCalc"
        Me.WaitForCalc.Size = New System.Drawing.Size(30, 30)
        Me.WaitForCalc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.WaitForCalc.TabIndex = 1774
        Me.WaitForCalc.TabStop = False
        '
        'BTN_Filter
        '
        Me.BTN_Filter.BackColor = System.Drawing.Color.Black
        Me.BTN_Filter.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Filter.Image = CType(resources.GetObject("BTN_Filter.Image"), System.Drawing.Image)
        Me.BTN_Filter.Location = New System.Drawing.Point(349, 3)
        Me.BTN_Filter.Name = "BTN_Filter"
        Me.BTN_Filter.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Filter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Filter.TabIndex = 1640
        Me.BTN_Filter.TabStop = False
        '
        'ExplorationView
        '
        Me.ExplorationView.BackColor = System.Drawing.Color.Black
        Me.ExplorationView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExplorationView.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExplorationView.ForeColor = System.Drawing.Color.White
        Me.ExplorationView.HideSelection = False
        Me.ExplorationView.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExplorationView.Location = New System.Drawing.Point(0, 40)
        Me.ExplorationView.Name = "ExplorationView"
        Me.ExplorationView.Size = New System.Drawing.Size(379, 720)
        Me.ExplorationView.TabIndex = 1777
        Me.ExplorationView.Visible = False
        '
        'FRM_Filter
        '
        Me.FRM_Filter.BackColor = System.Drawing.Color.Black
        Me.FRM_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Filter.Controls.Add(Me.Label15)
        Me.FRM_Filter.Controls.Add(Me.Clear_FLT_PlanetClass)
        Me.FRM_Filter.Controls.Add(Me.Label4)
        Me.FRM_Filter.Controls.Add(Me.Value_FLT_PlanetClass)
        Me.FRM_Filter.Controls.Add(Me.TXT_FLT_PlanetClass)
        Me.FRM_Filter.Controls.Add(Me.Label18)
        Me.FRM_Filter.Controls.Add(Me.BTN_ClearFilter2)
        Me.FRM_Filter.Controls.Add(Me.Value_FLT_JumpRangeOnly)
        Me.FRM_Filter.Controls.Add(Me.TXT_FLT_ScoopableOnly)
        Me.FRM_Filter.Controls.Add(Me.CBX_FLT_ScoopableOnly)
        Me.FRM_Filter.Controls.Add(Me.TXT_FLT_PopulatedOnly)
        Me.FRM_Filter.Controls.Add(Me.CBX_FLT_PopulatedOnly)
        Me.FRM_Filter.Controls.Add(Me.Value_FLT_JumpRange)
        Me.FRM_Filter.Controls.Add(Me.TXT_FLT_JumpRange)
        Me.FRM_Filter.Controls.Add(Me.BTN_FLT_JumpDec_WD3)
        Me.FRM_Filter.Controls.Add(Me.BTN_FLT_JumpInc_WD3)
        Me.FRM_Filter.Controls.Add(Me.TXT_FLT_JumpRangeOnly)
        Me.FRM_Filter.Controls.Add(Me.CBX_FLT_JumpRangeOnly)
        Me.FRM_Filter.Controls.Add(Me.TXT_FLT_HasLandables)
        Me.FRM_Filter.Controls.Add(Me.CBX_FLT_HasLandables)
        Me.FRM_Filter.Controls.Add(Me.TB_Filter)
        Me.FRM_Filter.Controls.Add(Me.LB_Filter)
        Me.FRM_Filter.Controls.Add(Me.Clear_FLT_RingType)
        Me.FRM_Filter.Controls.Add(Me.Label12)
        Me.FRM_Filter.Controls.Add(Me.Value_FLT_RingType)
        Me.FRM_Filter.Controls.Add(Me.TXT_FLT_RingType)
        Me.FRM_Filter.Controls.Add(Me.Label19)
        Me.FRM_Filter.Controls.Add(Me.Clear_FLT_ReserveLevel)
        Me.FRM_Filter.Controls.Add(Me.Label8)
        Me.FRM_Filter.Controls.Add(Me.Value_FLT_ReserveLevel)
        Me.FRM_Filter.Controls.Add(Me.TXT_FLT_ReserveLevel)
        Me.FRM_Filter.Controls.Add(Me.Label11)
        Me.FRM_Filter.Controls.Add(Me.Clear_FLT_Composition)
        Me.FRM_Filter.Controls.Add(Me.Label2)
        Me.FRM_Filter.Controls.Add(Me.Value_FLT_Composition)
        Me.FRM_Filter.Controls.Add(Me.TXT_FLT_Composition)
        Me.FRM_Filter.Controls.Add(Me.Label7)
        Me.FRM_Filter.Controls.Add(Me.Clear_FLT_StarClass)
        Me.FRM_Filter.Controls.Add(Me.Clear_FLT_SystemState)
        Me.FRM_Filter.Controls.Add(Me.Label31)
        Me.FRM_Filter.Controls.Add(Me.Label30)
        Me.FRM_Filter.Controls.Add(Me.Value_FLT_StarClass)
        Me.FRM_Filter.Controls.Add(Me.TXT_FLT_StarClass)
        Me.FRM_Filter.Controls.Add(Me.Label21)
        Me.FRM_Filter.Controls.Add(Me.Value_FLT_SystemState)
        Me.FRM_Filter.Controls.Add(Me.TXT_FLT_SystemState)
        Me.FRM_Filter.Controls.Add(Me.Label16)
        Me.FRM_Filter.Controls.Add(Me.Clear_FLT_ObjectName)
        Me.FRM_Filter.Controls.Add(Me.Label115)
        Me.FRM_Filter.Controls.Add(Me.Value_FLT_ObjectName)
        Me.FRM_Filter.Controls.Add(Me.TXT_FLT_ObjectName)
        Me.FRM_Filter.Location = New System.Drawing.Point(392, 162)
        Me.FRM_Filter.Name = "FRM_Filter"
        Me.FRM_Filter.Size = New System.Drawing.Size(379, 721)
        Me.FRM_Filter.TabIndex = 1698
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(7, 48)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(340, 1)
        Me.Label15.TabIndex = 2172
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_FLT_PlanetClass
        '
        Me.Clear_FLT_PlanetClass.BackColor = System.Drawing.Color.Black
        Me.Clear_FLT_PlanetClass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_FLT_PlanetClass.Cursor = System.Windows.Forms.Cursors.Default
        Me.Clear_FLT_PlanetClass.Image = CType(resources.GetObject("Clear_FLT_PlanetClass.Image"), System.Drawing.Image)
        Me.Clear_FLT_PlanetClass.Location = New System.Drawing.Point(350, 179)
        Me.Clear_FLT_PlanetClass.Name = "Clear_FLT_PlanetClass"
        Me.Clear_FLT_PlanetClass.Size = New System.Drawing.Size(26, 19)
        Me.Clear_FLT_PlanetClass.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Clear_FLT_PlanetClass.TabIndex = 2229
        Me.Clear_FLT_PlanetClass.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(3, 159)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(4, 40)
        Me.Label4.TabIndex = 2228
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FLT_PlanetClass
        '
        Me.Value_FLT_PlanetClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FLT_PlanetClass.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FLT_PlanetClass.ForeColor = System.Drawing.Color.White
        Me.Value_FLT_PlanetClass.Location = New System.Drawing.Point(8, 178)
        Me.Value_FLT_PlanetClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FLT_PlanetClass.Name = "Value_FLT_PlanetClass"
        Me.Value_FLT_PlanetClass.Size = New System.Drawing.Size(338, 20)
        Me.Value_FLT_PlanetClass.TabIndex = 2226
        Me.Value_FLT_PlanetClass.Text = "SELECT CLASS"
        Me.Value_FLT_PlanetClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FLT_PlanetClass
        '
        Me.TXT_FLT_PlanetClass.BackColor = System.Drawing.Color.Black
        Me.TXT_FLT_PlanetClass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FLT_PlanetClass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FLT_PlanetClass.Location = New System.Drawing.Point(8, 159)
        Me.TXT_FLT_PlanetClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FLT_PlanetClass.Name = "TXT_FLT_PlanetClass"
        Me.TXT_FLT_PlanetClass.Size = New System.Drawing.Size(372, 18)
        Me.TXT_FLT_PlanetClass.TabIndex = 2225
        Me.TXT_FLT_PlanetClass.Text = "PLANET CLASS"
        Me.TXT_FLT_PlanetClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(6, 198)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(340, 1)
        Me.Label18.TabIndex = 2227
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ClearFilter2
        '
        Me.BTN_ClearFilter2.BackColor = System.Drawing.Color.Black
        Me.BTN_ClearFilter2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ClearFilter2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ClearFilter2.ForeColor = System.Drawing.Color.White
        Me.BTN_ClearFilter2.Location = New System.Drawing.Point(8, 525)
        Me.BTN_ClearFilter2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ClearFilter2.Name = "BTN_ClearFilter2"
        Me.BTN_ClearFilter2.Size = New System.Drawing.Size(363, 22)
        Me.BTN_ClearFilter2.TabIndex = 2202
        Me.BTN_ClearFilter2.Text = "CLEAR ALL FILTER"
        Me.BTN_ClearFilter2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FLT_JumpRangeOnly
        '
        Me.Value_FLT_JumpRangeOnly.BackColor = System.Drawing.Color.Black
        Me.Value_FLT_JumpRangeOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_FLT_JumpRangeOnly.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FLT_JumpRangeOnly.ForeColor = System.Drawing.Color.White
        Me.Value_FLT_JumpRangeOnly.Location = New System.Drawing.Point(277, 459)
        Me.Value_FLT_JumpRangeOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FLT_JumpRangeOnly.Name = "Value_FLT_JumpRangeOnly"
        Me.Value_FLT_JumpRangeOnly.Size = New System.Drawing.Size(51, 20)
        Me.Value_FLT_JumpRangeOnly.TabIndex = 2209
        Me.Value_FLT_JumpRangeOnly.Text = "1x"
        Me.Value_FLT_JumpRangeOnly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_FLT_ScoopableOnly
        '
        Me.TXT_FLT_ScoopableOnly.AutoEllipsis = True
        Me.TXT_FLT_ScoopableOnly.BackColor = System.Drawing.Color.Black
        Me.TXT_FLT_ScoopableOnly.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FLT_ScoopableOnly.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FLT_ScoopableOnly.Location = New System.Drawing.Point(31, 426)
        Me.TXT_FLT_ScoopableOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FLT_ScoopableOnly.Name = "TXT_FLT_ScoopableOnly"
        Me.TXT_FLT_ScoopableOnly.Size = New System.Drawing.Size(335, 23)
        Me.TXT_FLT_ScoopableOnly.TabIndex = 2221
        Me.TXT_FLT_ScoopableOnly.Text = "ONLY SCOOPABLE PRIMARY STARS"
        Me.TXT_FLT_ScoopableOnly.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_FLT_ScoopableOnly
        '
        Me.CBX_FLT_ScoopableOnly.BackColor = System.Drawing.Color.Black
        Me.CBX_FLT_ScoopableOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_FLT_ScoopableOnly.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_FLT_ScoopableOnly.ForeColor = System.Drawing.Color.Black
        Me.CBX_FLT_ScoopableOnly.Location = New System.Drawing.Point(9, 429)
        Me.CBX_FLT_ScoopableOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_FLT_ScoopableOnly.Name = "CBX_FLT_ScoopableOnly"
        Me.CBX_FLT_ScoopableOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_FLT_ScoopableOnly.Size = New System.Drawing.Size(14, 14)
        Me.CBX_FLT_ScoopableOnly.TabIndex = 2222
        Me.CBX_FLT_ScoopableOnly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_FLT_PopulatedOnly
        '
        Me.TXT_FLT_PopulatedOnly.AutoEllipsis = True
        Me.TXT_FLT_PopulatedOnly.BackColor = System.Drawing.Color.Black
        Me.TXT_FLT_PopulatedOnly.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FLT_PopulatedOnly.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FLT_PopulatedOnly.Location = New System.Drawing.Point(31, 392)
        Me.TXT_FLT_PopulatedOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FLT_PopulatedOnly.Name = "TXT_FLT_PopulatedOnly"
        Me.TXT_FLT_PopulatedOnly.Size = New System.Drawing.Size(335, 23)
        Me.TXT_FLT_PopulatedOnly.TabIndex = 2219
        Me.TXT_FLT_PopulatedOnly.Text = "ONLY POPULATED STAR SYSTEMS"
        Me.TXT_FLT_PopulatedOnly.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_FLT_PopulatedOnly
        '
        Me.CBX_FLT_PopulatedOnly.BackColor = System.Drawing.Color.Black
        Me.CBX_FLT_PopulatedOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_FLT_PopulatedOnly.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_FLT_PopulatedOnly.ForeColor = System.Drawing.Color.Black
        Me.CBX_FLT_PopulatedOnly.Location = New System.Drawing.Point(9, 397)
        Me.CBX_FLT_PopulatedOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_FLT_PopulatedOnly.Name = "CBX_FLT_PopulatedOnly"
        Me.CBX_FLT_PopulatedOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_FLT_PopulatedOnly.Size = New System.Drawing.Size(14, 14)
        Me.CBX_FLT_PopulatedOnly.TabIndex = 2220
        Me.CBX_FLT_PopulatedOnly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FLT_JumpRange
        '
        Me.Value_FLT_JumpRange.BackColor = System.Drawing.Color.Black
        Me.Value_FLT_JumpRange.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FLT_JumpRange.ForeColor = System.Drawing.Color.White
        Me.Value_FLT_JumpRange.Location = New System.Drawing.Point(261, 496)
        Me.Value_FLT_JumpRange.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FLT_JumpRange.Name = "Value_FLT_JumpRange"
        Me.Value_FLT_JumpRange.Size = New System.Drawing.Size(89, 23)
        Me.Value_FLT_JumpRange.TabIndex = 2215
        Me.Value_FLT_JumpRange.Text = "888.88 LY"
        Me.Value_FLT_JumpRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_FLT_JumpRange
        '
        Me.TXT_FLT_JumpRange.BackColor = System.Drawing.Color.Black
        Me.TXT_FLT_JumpRange.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FLT_JumpRange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FLT_JumpRange.Location = New System.Drawing.Point(8, 496)
        Me.TXT_FLT_JumpRange.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FLT_JumpRange.Name = "TXT_FLT_JumpRange"
        Me.TXT_FLT_JumpRange.Size = New System.Drawing.Size(335, 23)
        Me.TXT_FLT_JumpRange.TabIndex = 2214
        Me.TXT_FLT_JumpRange.Text = "CURRENT JUMP RANGE"
        Me.TXT_FLT_JumpRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_FLT_JumpDec_WD3
        '
        Me.BTN_FLT_JumpDec_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_FLT_JumpDec_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_FLT_JumpDec_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_FLT_JumpDec_WD3.Location = New System.Drawing.Point(246, 456)
        Me.BTN_FLT_JumpDec_WD3.Name = "BTN_FLT_JumpDec_WD3"
        Me.BTN_FLT_JumpDec_WD3.Size = New System.Drawing.Size(34, 27)
        Me.BTN_FLT_JumpDec_WD3.TabIndex = 2211
        Me.BTN_FLT_JumpDec_WD3.Text = "t"
        Me.BTN_FLT_JumpDec_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_FLT_JumpInc_WD3
        '
        Me.BTN_FLT_JumpInc_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_FLT_JumpInc_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_FLT_JumpInc_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_FLT_JumpInc_WD3.Location = New System.Drawing.Point(328, 456)
        Me.BTN_FLT_JumpInc_WD3.Name = "BTN_FLT_JumpInc_WD3"
        Me.BTN_FLT_JumpInc_WD3.Size = New System.Drawing.Size(34, 27)
        Me.BTN_FLT_JumpInc_WD3.TabIndex = 2210
        Me.BTN_FLT_JumpInc_WD3.Text = "u"
        Me.BTN_FLT_JumpInc_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_FLT_JumpRangeOnly
        '
        Me.TXT_FLT_JumpRangeOnly.AutoEllipsis = True
        Me.TXT_FLT_JumpRangeOnly.BackColor = System.Drawing.Color.Black
        Me.TXT_FLT_JumpRangeOnly.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FLT_JumpRangeOnly.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FLT_JumpRangeOnly.Location = New System.Drawing.Point(31, 458)
        Me.TXT_FLT_JumpRangeOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FLT_JumpRangeOnly.Name = "TXT_FLT_JumpRangeOnly"
        Me.TXT_FLT_JumpRangeOnly.Size = New System.Drawing.Size(184, 23)
        Me.TXT_FLT_JumpRangeOnly.TabIndex = 2207
        Me.TXT_FLT_JumpRangeOnly.Text = "ONLY IN JUMP RANGE"
        Me.TXT_FLT_JumpRangeOnly.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_FLT_JumpRangeOnly
        '
        Me.CBX_FLT_JumpRangeOnly.BackColor = System.Drawing.Color.Black
        Me.CBX_FLT_JumpRangeOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_FLT_JumpRangeOnly.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_FLT_JumpRangeOnly.ForeColor = System.Drawing.Color.Black
        Me.CBX_FLT_JumpRangeOnly.Location = New System.Drawing.Point(9, 461)
        Me.CBX_FLT_JumpRangeOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_FLT_JumpRangeOnly.Name = "CBX_FLT_JumpRangeOnly"
        Me.CBX_FLT_JumpRangeOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_FLT_JumpRangeOnly.Size = New System.Drawing.Size(14, 14)
        Me.CBX_FLT_JumpRangeOnly.TabIndex = 2208
        Me.CBX_FLT_JumpRangeOnly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_FLT_HasLandables
        '
        Me.TXT_FLT_HasLandables.AutoEllipsis = True
        Me.TXT_FLT_HasLandables.BackColor = System.Drawing.Color.Black
        Me.TXT_FLT_HasLandables.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FLT_HasLandables.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FLT_HasLandables.Location = New System.Drawing.Point(31, 361)
        Me.TXT_FLT_HasLandables.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FLT_HasLandables.Name = "TXT_FLT_HasLandables"
        Me.TXT_FLT_HasLandables.Size = New System.Drawing.Size(337, 23)
        Me.TXT_FLT_HasLandables.TabIndex = 2203
        Me.TXT_FLT_HasLandables.Text = "HAS LANDABLE PLANETS"
        Me.TXT_FLT_HasLandables.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_FLT_HasLandables
        '
        Me.CBX_FLT_HasLandables.BackColor = System.Drawing.Color.Black
    End Sub

End Class
