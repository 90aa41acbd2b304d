Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    'NOTA: La procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Value_ShipTypeName = New System.Windows.Forms.Label()
        Me.TXT_ShipTypeName = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Value_ShipValues = New System.Windows.Forms.Label()
        Me.TXT_ShipValues = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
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
        Me.FRM_Bounties = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BTN_BSystems = New System.Windows.Forms.Label()
        Me.BTN_BTargets = New System.Windows.Forms.Label()
        Me.BTN_BFactions = New System.Windows.Forms.Label()
        Me.BountyTreeView = New System.Windows.Forms.TreeView()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TXT_ActveBounties = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Value_BountyProfit = New System.Windows.Forms.Label()
        Me.TXT_BountyProfit = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.TXT_BountySummary = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Value_TopBountyReward = New System.Windows.Forms.Label()
        Me.Value_TotalBountiesClaimed = New System.Windows.Forms.Label()
        Me.TXT_TotalBountiesClaimed = New System.Windows.Forms.Label()
        Me.Value_ActiveBountyValue = New System.Windows.Forms.Label()
        Me.TXT_ActiveBountyValue = New System.Windows.Forms.Label()
        Me.TXT_TopBountyReward = New System.Windows.Forms.Label()
        Me.Bounties_Delete13_WD2 = New System.Windows.Forms.Label()
        Me.Bounties_Delete12_WD2 = New System.Windows.Forms.Label()
        Me.Bounties_Delete8_WD2 = New System.Windows.Forms.Label()
        Me.Bounties_Delete11_WD2 = New System.Windows.Forms.Label()
        Me.Bounties_Delete7_WD2 = New System.Windows.Forms.Label()
        Me.Bounties_Delete10_WD2 = New System.Windows.Forms.Label()
        Me.Bounties_Delete6_WD2 = New System.Windows.Forms.Label()
        Me.Bounties_Delete9_WD2 = New System.Windows.Forms.Label()
        Me.Bounties_Delete5_WD2 = New System.Windows.Forms.Label()
        Me.Bounties_Delete4_WD2 = New System.Windows.Forms.Label()
        Me.Bounties_Delete3_WD2 = New System.Windows.Forms.Label()
        Me.Bounties_SetDest13 = New System.Windows.Forms.PictureBox()
        Me.Bounties_SetDest12 = New System.Windows.Forms.PictureBox()
        Me.Bounties_SetDest11 = New System.Windows.Forms.PictureBox()
        Me.Bounties_SetDest10 = New System.Windows.Forms.PictureBox()
        Me.Bounties_SetDest9 = New System.Windows.Forms.PictureBox()
        Me.Bounties_SetDest8 = New System.Windows.Forms.PictureBox()
        Me.Bounties_SetDest7 = New System.Windows.Forms.PictureBox()
        Me.Bounties_SetDest6 = New System.Windows.Forms.PictureBox()
        Me.Bounties_SetDest5 = New System.Windows.Forms.PictureBox()
        Me.Bounties_SetDest4 = New System.Windows.Forms.PictureBox()
        Me.Bounties_SetDest3 = New System.Windows.Forms.PictureBox()
        Me.Bounties_SetDest2 = New System.Windows.Forms.PictureBox()
        Me.Bounties_SetDest1 = New System.Windows.Forms.PictureBox()
        Me.Bounties_Delete2_WD2 = New System.Windows.Forms.Label()
        Me.Bounties_Delete1_WD2 = New System.Windows.Forms.Label()
        Me.Bounties_Distance13 = New System.Windows.Forms.Label()
        Me.Bounties_Reward13 = New System.Windows.Forms.Label()
        Me.Bounties_FactionName13 = New System.Windows.Forms.Label()
        Me.Bounties_System13 = New System.Windows.Forms.Label()
        Me.Bounties_Distance12 = New System.Windows.Forms.Label()
        Me.Bounties_Reward12 = New System.Windows.Forms.Label()
        Me.Bounties_FactionName12 = New System.Windows.Forms.Label()
        Me.Bounties_System12 = New System.Windows.Forms.Label()
        Me.Bounties_Distance11 = New System.Windows.Forms.Label()
        Me.Bounties_Reward11 = New System.Windows.Forms.Label()
        Me.Bounties_FactionName11 = New System.Windows.Forms.Label()
        Me.Bounties_System11 = New System.Windows.Forms.Label()
        Me.Bounties_Distance10 = New System.Windows.Forms.Label()
        Me.Bounties_Reward10 = New System.Windows.Forms.Label()
        Me.Bounties_FactionName10 = New System.Windows.Forms.Label()
        Me.Bounties_System10 = New System.Windows.Forms.Label()
        Me.Bounties_Distance9 = New System.Windows.Forms.Label()
        Me.Bounties_Reward9 = New System.Windows.Forms.Label()
        Me.Bounties_FactionName9 = New System.Windows.Forms.Label()
        Me.Bounties_System9 = New System.Windows.Forms.Label()
        Me.Bounties_Distance8 = New System.Windows.Forms.Label()
        Me.Bounties_Reward8 = New System.Windows.Forms.Label()
        Me.Bounties_FactionName8 = New System.Windows.Forms.Label()
        Me.Bounties_System8 = New System.Windows.Forms.Label()
        Me.Bounties_Distance7 = New System.Windows.Forms.Label()
        Me.Bounties_Reward7 = New System.Windows.Forms.Label()
        Me.Bounties_FactionName7 = New System.Windows.Forms.Label()
        Me.Bounties_System7 = New System.Windows.Forms.Label()
        Me.Bounties_Distance6 = New System.Windows.Forms.Label()
        Me.Bounties_Reward6 = New System.Windows.Forms.Label()
        Me.Bounties_FactionName6 = New System.Windows.Forms.Label()
        Me.Bounties_System6 = New System.Windows.Forms.Label()
        Me.Bounties_Distance5 = New System.Windows.Forms.Label()
        Me.Bounties_Reward5 = New System.Windows.Forms.Label()
        Me.Bounties_FactionName5 = New System.Windows.Forms.Label()
        Me.Bounties_System5 = New System.Windows.Forms.Label()
        Me.Bounties_Distance4 = New System.Windows.Forms.Label()
        Me.Bounties_Reward4 = New System.Windows.Forms.Label()
        Me.Bounties_FactionName4 = New System.Windows.Forms.Label()
        Me.Bounties_System4 = New System.Windows.Forms.Label()
        Me.Bounties_Distance3 = New System.Windows.Forms.Label()
        Me.Bounties_Reward3 = New System.Windows.Forms.Label()
        Me.Bounties_FactionName3 = New System.Windows.Forms.Label()
        Me.Bounties_System3 = New System.Windows.Forms.Label()
        Me.Bounties_Distance2 = New System.Windows.Forms.Label()
        Me.Bounties_Reward2 = New System.Windows.Forms.Label()
        Me.Bounties_FactionName2 = New System.Windows.Forms.Label()
        Me.Bounties_System2 = New System.Windows.Forms.Label()
        Me.Bounties_Distance1 = New System.Windows.Forms.Label()
        Me.Bounties_Reward1 = New System.Windows.Forms.Label()
        Me.SB_Bounties = New System.Windows.Forms.VScrollBar()
        Me.Bounties_FactionName1 = New System.Windows.Forms.Label()
        Me.Bounties_System1 = New System.Windows.Forms.Label()
        Me.Bounties_Back13 = New System.Windows.Forms.Label()
        Me.Bounties_Back12 = New System.Windows.Forms.Label()
        Me.Bounties_Back11 = New System.Windows.Forms.Label()
        Me.Bounties_Back10 = New System.Windows.Forms.Label()
        Me.Bounties_Back9 = New System.Windows.Forms.Label()
        Me.Bounties_Back8 = New System.Windows.Forms.Label()
        Me.Bounties_Back7 = New System.Windows.Forms.Label()
        Me.Bounties_Back6 = New System.Windows.Forms.Label()
        Me.Bounties_Back5 = New System.Windows.Forms.Label()
        Me.Bounties_Back4 = New System.Windows.Forms.Label()
        Me.Bounties_Back3 = New System.Windows.Forms.Label()
        Me.Bounties_Back2 = New System.Windows.Forms.Label()
        Me.Bounties_Back1 = New System.Windows.Forms.Label()
        Me.FRM_FleetCarrier = New System.Windows.Forms.GroupBox()
        Me.Status_CarrierCrewFuel = New System.Windows.Forms.RichTextBox()
        Me.Status_CarrierCrewOutfitting = New System.Windows.Forms.RichTextBox()
        Me.Status_CarrierCrewExploration = New System.Windows.Forms.RichTextBox()
        Me.Status_CarrierCrewShipyard = New System.Windows.Forms.RichTextBox()
        Me.Status_CarrierCrewVoucher = New System.Windows.Forms.RichTextBox()
        Me.Status_CarrierCrewBlackmarket = New System.Windows.Forms.RichTextBox()
        Me.Status_CarrierCrewCommodities = New System.Windows.Forms.RichTextBox()
        Me.Status_CarrierCrewRepair = New System.Windows.Forms.RichTextBox()
        Me.Status_CarrierCrewRearm = New System.Windows.Forms.RichTextBox()
        Me.Status_CarrierCrewRefuel = New System.Windows.Forms.RichTextBox()
        Me.Status_CarrierCrewCaptain = New System.Windows.Forms.RichTextBox()
        Me.TXT_CarrierCrewFuel = New System.Windows.Forms.Label()
        Me.Value_CarrierCrewFuel = New System.Windows.Forms.Label()
        Me.PIC_CarrierCrewFuel = New System.Windows.Forms.PictureBox()
        Me.TXT_CarrierCrewOutfitting = New System.Windows.Forms.Label()
        Me.Value_CarrierCrewOutfitting = New System.Windows.Forms.Label()
        Me.PIC_CarrierCrewOutfitting = New System.Windows.Forms.PictureBox()
        Me.TXT_CarrierCrewExploration = New System.Windows.Forms.Label()
        Me.Value_CarrierCrewExploration = New System.Windows.Forms.Label()
        Me.PIC_CarrierCrewExploration = New System.Windows.Forms.PictureBox()
        Me.TXT_CarrierCrewShipyard = New System.Windows.Forms.Label()
        Me.Value_CarrierCrewShipyard = New System.Windows.Forms.Label()
        Me.PIC_CarrierCrewShipyard = New System.Windows.Forms.PictureBox()
        Me.TXT_CarrierCrewVoucher = New System.Windows.Forms.Label()
        Me.Value_CarrierCrewVoucher = New System.Windows.Forms.Label()
        Me.PIC_CarrierCrewVoucher = New System.Windows.Forms.PictureBox()
        Me.TXT_CarrierCrewBackmarket = New System.Windows.Forms.Label()
        Me.Value_CarrierCrewBlackmarket = New System.Windows.Forms.Label()
        Me.PIC_CarrierCrewBlackmarket = New System.Windows.Forms.PictureBox()
        Me.TXT_CarrierCrewCommodities = New System.Windows.Forms.Label()
        Me.Value_CarrierCrewCommodities = New System.Windows.Forms.Label()
        Me.PIC_CarrierCrewCommodities = New System.Windows.Forms.PictureBox()
        Me.TXT_CarrierCrewRepair = New System.Windows.Forms.Label()
        Me.Value_CarrierCrewRepair = New System.Windows.Forms.Label()
        Me.PIC_CarrierCrewRepair = New System.Windows.Forms.PictureBox()
        Me.TXT_CarrierCrewRearm = New System.Windows.Forms.Label()
        Me.Value_CarrierCrewRearm = New System.Windows.Forms.Label()
        Me.PIC_CarrierCrewRearm = New System.Windows.Forms.PictureBox()
        Me.TXT_CarrierCrewRefuel = New System.Windows.Forms.Label()
        Me.Value_CarrierCrewRefuel = New System.Windows.Forms.Label()
        Me.PIC_CarrierCrewRefuel = New System.Windows.Forms.PictureBox()
        Me.TXT_CarrierCrewCaptain = New System.Windows.Forms.Label()
        Me.Value_CarrierCrewCaptain = New System.Windows.Forms.Label()
        Me.PIC_CarrierCrewCaptain = New System.Windows.Forms.PictureBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.TXT_CarrierSummary = New System.Windows.Forms.Label()
        Me.Value_CarrierName = New System.Windows.Forms.Label()
        Me.TXT_CarrierName = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Value_CarrierDockAccess = New System.Windows.Forms.Label()
        Me.TXT_CarrierDockAccess = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Value_CarrierDecommission = New System.Windows.Forms.Label()
        Me.TXT_CarrierDecommission = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Value_CarrierBalance = New System.Windows.Forms.Label()
        Me.TXT_CarrierBalance = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Value_CarrierStorage = New System.Windows.Forms.Label()
        Me.TXT_CarrierStorage = New System.Windows.Forms.Label()
        Me.Value_CarrierNotorious = New System.Windows.Forms.Label()
        Me.TXT_CarrierNotorious = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Value_CarrierJumpRange = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.PIC_Carrier = New System.Windows.Forms.PictureBox()
        Me.TXT_CarrierJumpRange = New System.Windows.Forms.Label()
        Me.Value_CarrierFuel = New System.Windows.Forms.Label()
        Me.TXT_CarrierFuel = New System.Windows.Forms.Label()
        Me.BTN_FleetCarrier = New System.Windows.Forms.Label()
        Me.FRM_Credits.SuspendLayout()
        Me.FRM_Missions.SuspendLayout()
        CType(Me.PIC_Wait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTR_Scan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissIcon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissIcon2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTR_Mine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTR_Pass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTR_Resc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTR_Skim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTR_Ass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTR_Base, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTR_Char, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTR_Coll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTR_Cour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTR_Deliv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTR_Ill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTR_Merc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissIcon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Trash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Notes.SuspendLayout()
        Me.FRM_Hangar.SuspendLayout()
        CType(Me.BTN_SetDestination, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HG_ShipPic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HG_ShipPic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HG_ShipPic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HG_ShipPic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HG_ShipPic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Commander.SuspendLayout()
        CType(Me.IMG_Player, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Statistics.SuspendLayout()
        Me.FRM_HiredCrew.SuspendLayout()
        CType(Me.BTN_CrewHireFire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CrewStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CrewWage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CrewFaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CrewRank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CrewPower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Crew6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Crew5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Crew4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Crew3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CrewPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Crew2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Crew1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_ShipSummary.SuspendLayout()
        CType(Me.BTN_EditMass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_EditFuel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_EditCargo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_EditRanges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Aim4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Aim3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Aim2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Aim1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Type4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Type3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Type2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MD_PIC_Type1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShipPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Bounties.SuspendLayout()
        CType(Me.Bounties_SetDest13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bounties_SetDest12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bounties_SetDest11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bounties_SetDest10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bounties_SetDest9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bounties_SetDest8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bounties_SetDest7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bounties_SetDest6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bounties_SetDest5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bounties_SetDest4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bounties_SetDest3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bounties_SetDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bounties_SetDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_FleetCarrier.SuspendLayout()
        CType(Me.PIC_CarrierCrewFuel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CarrierCrewOutfitting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CarrierCrewExploration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CarrierCrewShipyard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CarrierCrewVoucher, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CarrierCrewBlackmarket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CarrierCrewCommodities, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CarrierCrewRepair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CarrierCrewRearm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CarrierCrewRefuel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CarrierCrewCaptain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Carrier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(8, 48)
        Me.Label17.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(1050, 3)
        Me.Label17.TabIndex = 1552
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_CmdrGroup
        '
        Me.TXT_CmdrGroup.BackColor = System.Drawing.Color.Black
        Me.TXT_CmdrGroup.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CmdrGroup.ForeColor = System.Drawing.Color.White
        Me.TXT_CmdrGroup.Location = New System.Drawing.Point(606, 8)
        Me.TXT_CmdrGroup.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CmdrGroup.Name = "TXT_CmdrGroup"
        Me.TXT_CmdrGroup.Size = New System.Drawing.Size(452, 45)
        Me.TXT_CmdrGroup.TabIndex = 1614
        Me.TXT_CmdrGroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(8, 497)
        Me.Label33.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(1050, 3)
        Me.Label33.TabIndex = 1572
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Picture
        '
        Me.BTN_Picture.BackColor = System.Drawing.Color.Black
        Me.BTN_Picture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Picture.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Picture.ForeColor = System.Drawing.Color.White
        Me.BTN_Picture.Location = New System.Drawing.Point(1083, 792)
        Me.BTN_Picture.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Picture.Name = "BTN_Picture"
        Me.BTN_Picture.Size = New System.Drawing.Size(749, 30)
        Me.BTN_Picture.TabIndex = 1606
        Me.BTN_Picture.Text = "SELECT PICTURE"
        Me.BTN_Picture.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_AllianceBar
        '
        Me.Value_AllianceBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_AllianceBar.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_AllianceBar.ForeColor = System.Drawing.Color.Black
        Me.Value_AllianceBar.Location = New System.Drawing.Point(183, 925)
        Me.Value_AllianceBar.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_AllianceBar.Name = "Value_AllianceBar"
        Me.Value_AllianceBar.Size = New System.Drawing.Size(0, 8)
        Me.Value_AllianceBar.TabIndex = 1605
        Me.Value_AllianceBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_AllianceBarMax
        '
        Me.Value_AllianceBarMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_AllianceBarMax.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_AllianceBarMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_AllianceBarMax.Location = New System.Drawing.Point(183, 925)
        Me.Value_AllianceBarMax.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_AllianceBarMax.Name = "Value_AllianceBarMax"
        Me.Value_AllianceBarMax.Size = New System.Drawing.Size(360, 8)
        Me.Value_AllianceBarMax.TabIndex = 1604
        Me.Value_AllianceBarMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueP_AllianceRep
        '
        Me.ValueP_AllianceRep.BackColor = System.Drawing.Color.Black
        Me.ValueP_AllianceRep.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueP_AllianceRep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValueP_AllianceRep.Location = New System.Drawing.Point(98, 908)
        Me.ValueP_AllianceRep.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ValueP_AllianceRep.Name = "ValueP_AllianceRep"
        Me.ValueP_AllianceRep.Size = New System.Drawing.Size(84, 38)
        Me.ValueP_AllianceRep.TabIndex = 1603
        Me.ValueP_AllianceRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_AllianceRep
        '
        Me.Value_AllianceRep.BackColor = System.Drawing.Color.Black
        Me.Value_AllianceRep.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_AllianceRep.ForeColor = System.Drawing.Color.White
        Me.Value_AllianceRep.Location = New System.Drawing.Point(98, 869)
        Me.Value_AllianceRep.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_AllianceRep.Name = "Value_AllianceRep"
        Me.Value_AllianceRep.Size = New System.Drawing.Size(462, 38)
        Me.Value_AllianceRep.TabIndex = 1602
        Me.Value_AllianceRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label74.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(100, 842)
        Me.Label74.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(957, 2)
        Me.Label74.TabIndex = 1600
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Reputation3
        '
        Me.TXT_Reputation3.BackColor = System.Drawing.Color.Black
        Me.TXT_Reputation3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Reputation3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Reputation3.Location = New System.Drawing.Point(98, 842)
        Me.TXT_Reputation3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Reputation3.Name = "TXT_Reputation3"
        Me.TXT_Reputation3.Size = New System.Drawing.Size(280, 28)
        Me.TXT_Reputation3.TabIndex = 1601
        Me.TXT_Reputation3.Text = "REPUTATION"
        Me.TXT_Reputation3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Alliance
        '
        Me.TXT_Alliance.BackColor = System.Drawing.Color.Black
        Me.TXT_Alliance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Alliance.ForeColor = System.Drawing.Color.White
        Me.TXT_Alliance.Location = New System.Drawing.Point(98, 809)
        Me.TXT_Alliance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Alliance.Name = "TXT_Alliance"
        Me.TXT_Alliance.Size = New System.Drawing.Size(585, 38)
        Me.TXT_Alliance.TabIndex = 1599
        Me.TXT_Alliance.Text = "ALLIANCE"
        Me.TXT_Alliance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_EmpireRankBar
        '
        Me.Value_EmpireRankBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_EmpireRankBar.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EmpireRankBar.ForeColor = System.Drawing.Color.Black
        Me.Value_EmpireRankBar.Location = New System.Drawing.Point(657, 774)
        Me.Value_EmpireRankBar.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_EmpireRankBar.Name = "Value_EmpireRankBar"
        Me.Value_EmpireRankBar.Size = New System.Drawing.Size(0, 8)
        Me.Value_EmpireRankBar.TabIndex = 1598
        Me.Value_EmpireRankBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_EmpireRankBarMax
        '
        Me.Value_EmpireRankBarMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_EmpireRankBarMax.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EmpireRankBarMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_EmpireRankBarMax.Location = New System.Drawing.Point(657, 774)
        Me.Value_EmpireRankBarMax.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_EmpireRankBarMax.Name = "Value_EmpireRankBarMax"
        Me.Value_EmpireRankBarMax.Size = New System.Drawing.Size(360, 8)
        Me.Value_EmpireRankBarMax.TabIndex = 1597
        Me.Value_EmpireRankBarMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueP_EmpireRank
        '
        Me.ValueP_EmpireRank.BackColor = System.Drawing.Color.Black
        Me.ValueP_EmpireRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueP_EmpireRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValueP_EmpireRank.Location = New System.Drawing.Point(572, 757)
        Me.ValueP_EmpireRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ValueP_EmpireRank.Name = "ValueP_EmpireRank"
        Me.ValueP_EmpireRank.Size = New System.Drawing.Size(84, 38)
        Me.ValueP_EmpireRank.TabIndex = 1596
        Me.ValueP_EmpireRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_EmpireRank
        '
        Me.Value_EmpireRank.BackColor = System.Drawing.Color.Black
        Me.Value_EmpireRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EmpireRank.ForeColor = System.Drawing.Color.White
        Me.Value_EmpireRank.Location = New System.Drawing.Point(572, 718)
        Me.Value_EmpireRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_EmpireRank.Name = "Value_EmpireRank"
        Me.Value_EmpireRank.Size = New System.Drawing.Size(292, 38)
        Me.Value_EmpireRank.TabIndex = 1595
        Me.Value_EmpireRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_EmpireRepBar
        '
        Me.Value_EmpireRepBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_EmpireRepBar.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EmpireRepBar.ForeColor = System.Drawing.Color.Black
        Me.Value_EmpireRepBar.Location = New System.Drawing.Point(183, 774)
        Me.Value_EmpireRepBar.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_EmpireRepBar.Name = "Value_EmpireRepBar"
        Me.Value_EmpireRepBar.Size = New System.Drawing.Size(0, 8)
        Me.Value_EmpireRepBar.TabIndex = 1594
        Me.Value_EmpireRepBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_EmpireRepBarMax
        '
        Me.Value_EmpireRepBarMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_EmpireRepBarMax.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EmpireRepBarMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_EmpireRepBarMax.Location = New System.Drawing.Point(183, 774)
        Me.Value_EmpireRepBarMax.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_EmpireRepBarMax.Name = "Value_EmpireRepBarMax"
        Me.Value_EmpireRepBarMax.Size = New System.Drawing.Size(360, 8)
        Me.Value_EmpireRepBarMax.TabIndex = 1593
        Me.Value_EmpireRepBarMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueP_EmpireRep
        '
        Me.ValueP_EmpireRep.BackColor = System.Drawing.Color.Black
        Me.ValueP_EmpireRep.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueP_EmpireRep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValueP_EmpireRep.Location = New System.Drawing.Point(98, 757)
        Me.ValueP_EmpireRep.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ValueP_EmpireRep.Name = "ValueP_EmpireRep"
        Me.ValueP_EmpireRep.Size = New System.Drawing.Size(84, 38)
        Me.ValueP_EmpireRep.TabIndex = 1592
        Me.ValueP_EmpireRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_EmpireRep
        '
        Me.Value_EmpireRep.BackColor = System.Drawing.Color.Black
        Me.Value_EmpireRep.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EmpireRep.ForeColor = System.Drawing.Color.White
        Me.Value_EmpireRep.Location = New System.Drawing.Point(98, 718)
        Me.Value_EmpireRep.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_EmpireRep.Name = "Value_EmpireRep"
        Me.Value_EmpireRep.Size = New System.Drawing.Size(462, 38)
        Me.Value_EmpireRep.TabIndex = 1591
        Me.Value_EmpireRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(100, 691)
        Me.Label62.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(957, 2)
        Me.Label62.TabIndex = 1588
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_EmpRank
        '
        Me.TXT_EmpRank.BackColor = System.Drawing.Color.Black
        Me.TXT_EmpRank.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_EmpRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_EmpRank.Location = New System.Drawing.Point(572, 691)
        Me.TXT_EmpRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_EmpRank.Name = "TXT_EmpRank"
        Me.TXT_EmpRank.Size = New System.Drawing.Size(292, 28)
        Me.TXT_EmpRank.TabIndex = 1590
        Me.TXT_EmpRank.Text = "RANK"
        Me.TXT_EmpRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Reputation2
        '
        Me.TXT_Reputation2.BackColor = System.Drawing.Color.Black
        Me.TXT_Reputation2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Reputation2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Reputation2.Location = New System.Drawing.Point(98, 691)
        Me.TXT_Reputation2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Reputation2.Name = "TXT_Reputation2"
        Me.TXT_Reputation2.Size = New System.Drawing.Size(280, 28)
        Me.TXT_Reputation2.TabIndex = 1589
        Me.TXT_Reputation2.Text = "REPUTATION"
        Me.TXT_Reputation2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Empire
        '
        Me.TXT_Empire.BackColor = System.Drawing.Color.Black
        Me.TXT_Empire.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Empire.ForeColor = System.Drawing.Color.White
        Me.TXT_Empire.Location = New System.Drawing.Point(98, 658)
        Me.TXT_Empire.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Empire.Name = "TXT_Empire"
        Me.TXT_Empire.Size = New System.Drawing.Size(585, 38)
        Me.TXT_Empire.TabIndex = 1587
        Me.TXT_Empire.Text = "EMPIRE"
        Me.TXT_Empire.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_FederationRankBar
        '
        Me.Value_FederationRankBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FederationRankBar.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FederationRankBar.ForeColor = System.Drawing.Color.Black
        Me.Value_FederationRankBar.Location = New System.Drawing.Point(657, 623)
        Me.Value_FederationRankBar.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_FederationRankBar.Name = "Value_FederationRankBar"
        Me.Value_FederationRankBar.Size = New System.Drawing.Size(0, 8)
        Me.Value_FederationRankBar.TabIndex = 1586
        Me.Value_FederationRankBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FederationRankBarMax
        '
        Me.Value_FederationRankBarMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FederationRankBarMax.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FederationRankBarMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FederationRankBarMax.Location = New System.Drawing.Point(657, 623)
        Me.Value_FederationRankBarMax.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_FederationRankBarMax.Name = "Value_FederationRankBarMax"
        Me.Value_FederationRankBarMax.Size = New System.Drawing.Size(360, 8)
        Me.Value_FederationRankBarMax.TabIndex = 1585
        Me.Value_FederationRankBarMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueP_FederationRank
        '
        Me.ValueP_FederationRank.BackColor = System.Drawing.Color.Black
        Me.ValueP_FederationRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueP_FederationRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValueP_FederationRank.Location = New System.Drawing.Point(572, 606)
        Me.ValueP_FederationRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ValueP_FederationRank.Name = "ValueP_FederationRank"
        Me.ValueP_FederationRank.Size = New System.Drawing.Size(84, 38)
        Me.ValueP_FederationRank.TabIndex = 1584
        Me.ValueP_FederationRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_FederationRank
        '
        Me.Value_FederationRank.BackColor = System.Drawing.Color.Black
        Me.Value_FederationRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FederationRank.ForeColor = System.Drawing.Color.White
        Me.Value_FederationRank.Location = New System.Drawing.Point(572, 568)
        Me.Value_FederationRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_FederationRank.Name = "Value_FederationRank"
        Me.Value_FederationRank.Size = New System.Drawing.Size(292, 38)
        Me.Value_FederationRank.TabIndex = 1583
        Me.Value_FederationRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_FederationRepBar
        '
        Me.Value_FederationRepBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FederationRepBar.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FederationRepBar.ForeColor = System.Drawing.Color.Black
        Me.Value_FederationRepBar.Location = New System.Drawing.Point(183, 623)
        Me.Value_FederationRepBar.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_FederationRepBar.Name = "Value_FederationRepBar"
        Me.Value_FederationRepBar.Size = New System.Drawing.Size(0, 8)
        Me.Value_FederationRepBar.TabIndex = 1582
        Me.Value_FederationRepBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FederationRepBarMax
        '
        Me.Value_FederationRepBarMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FederationRepBarMax.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FederationRepBarMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FederationRepBarMax.Location = New System.Drawing.Point(183, 623)
        Me.Value_FederationRepBarMax.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_FederationRepBarMax.Name = "Value_FederationRepBarMax"
        Me.Value_FederationRepBarMax.Size = New System.Drawing.Size(360, 8)
        Me.Value_FederationRepBarMax.TabIndex = 1581
        Me.Value_FederationRepBarMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueP_FederationRep
        '
        Me.ValueP_FederationRep.BackColor = System.Drawing.Color.Black
        Me.ValueP_FederationRep.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueP_FederationRep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValueP_FederationRep.Location = New System.Drawing.Point(98, 606)
        Me.ValueP_FederationRep.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ValueP_FederationRep.Name = "ValueP_FederationRep"
        Me.ValueP_FederationRep.Size = New System.Drawing.Size(84, 38)
        Me.ValueP_FederationRep.TabIndex = 1580
        Me.ValueP_FederationRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_FederationRep
        '
        Me.Value_FederationRep.BackColor = System.Drawing.Color.Black
        Me.Value_FederationRep.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FederationRep.ForeColor = System.Drawing.Color.White
        Me.Value_FederationRep.Location = New System.Drawing.Point(98, 568)
        Me.Value_FederationRep.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_FederationRep.Name = "Value_FederationRep"
        Me.Value_FederationRep.Size = New System.Drawing.Size(462, 38)
        Me.Value_FederationRep.TabIndex = 1579
        Me.Value_FederationRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(100, 540)
        Me.Label34.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(957, 2)
        Me.Label34.TabIndex = 1576
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_FedRank
        '
        Me.TXT_FedRank.BackColor = System.Drawing.Color.Black
        Me.TXT_FedRank.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FedRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FedRank.Location = New System.Drawing.Point(572, 540)
        Me.TXT_FedRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_FedRank.Name = "TXT_FedRank"
        Me.TXT_FedRank.Size = New System.Drawing.Size(292, 28)
        Me.TXT_FedRank.TabIndex = 1578
        Me.TXT_FedRank.Text = "RANK"
        Me.TXT_FedRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Reputation1
        '
        Me.TXT_Reputation1.BackColor = System.Drawing.Color.Black
        Me.TXT_Reputation1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Reputation1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Reputation1.Location = New System.Drawing.Point(98, 540)
        Me.TXT_Reputation1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Reputation1.Name = "TXT_Reputation1"
        Me.TXT_Reputation1.Size = New System.Drawing.Size(280, 28)
        Me.TXT_Reputation1.TabIndex = 1577
        Me.TXT_Reputation1.Text = "REPUTATION"
        Me.TXT_Reputation1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Federation
        '
        Me.TXT_Federation.BackColor = System.Drawing.Color.Black
        Me.TXT_Federation.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Federation.ForeColor = System.Drawing.Color.White
        Me.TXT_Federation.Location = New System.Drawing.Point(98, 508)
        Me.TXT_Federation.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Federation.Name = "TXT_Federation"
        Me.TXT_Federation.Size = New System.Drawing.Size(585, 38)
        Me.TXT_Federation.TabIndex = 1571
        Me.TXT_Federation.Text = "FEDERATION"
        Me.TXT_Federation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Superpowers
        '
        Me.TXT_Superpowers.BackColor = System.Drawing.Color.Black
        Me.TXT_Superpowers.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Superpowers.ForeColor = System.Drawing.Color.White
        Me.TXT_Superpowers.Location = New System.Drawing.Point(8, 463)
        Me.TXT_Superpowers.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Superpowers.Name = "TXT_Superpowers"
        Me.TXT_Superpowers.Size = New System.Drawing.Size(675, 38)
        Me.TXT_Superpowers.TabIndex = 1570
        Me.TXT_Superpowers.Text = "SUPERPOWERS"
        Me.TXT_Superpowers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ExplorerBar
        '
        Me.Value_ExplorerBar.BackColor = System.Drawing.Color.Cyan
        Me.Value_ExplorerBar.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ExplorerBar.ForeColor = System.Drawing.Color.Black
        Me.Value_ExplorerBar.Location = New System.Drawing.Point(93, 365)
        Me.Value_ExplorerBar.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ExplorerBar.Name = "Value_ExplorerBar"
        Me.Value_ExplorerBar.Size = New System.Drawing.Size(0, 8)
        Me.Value_ExplorerBar.TabIndex = 1569
        Me.Value_ExplorerBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ExplorerBarMax
        '
        Me.Value_ExplorerBarMax.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Value_ExplorerBarMax.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ExplorerBarMax.ForeColor = System.Drawing.Color.Black
        Me.Value_ExplorerBarMax.Location = New System.Drawing.Point(93, 365)
        Me.Value_ExplorerBarMax.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ExplorerBarMax.Name = "Value_ExplorerBarMax"
        Me.Value_ExplorerBarMax.Size = New System.Drawing.Size(964, 8)
        Me.Value_ExplorerBarMax.TabIndex = 1568
        Me.Value_ExplorerBarMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueP_ExplorerRank
        '
        Me.ValueP_ExplorerRank.BackColor = System.Drawing.Color.Black
        Me.ValueP_ExplorerRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueP_ExplorerRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValueP_ExplorerRank.Location = New System.Drawing.Point(8, 348)
        Me.ValueP_ExplorerRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ValueP_ExplorerRank.Name = "ValueP_ExplorerRank"
        Me.ValueP_ExplorerRank.Size = New System.Drawing.Size(84, 38)
        Me.ValueP_ExplorerRank.TabIndex = 1567
        Me.ValueP_ExplorerRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ExplorerRank
        '
        Me.Value_ExplorerRank.BackColor = System.Drawing.Color.Black
        Me.Value_ExplorerRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ExplorerRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_ExplorerRank.Location = New System.Drawing.Point(8, 315)
        Me.Value_ExplorerRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ExplorerRank.Name = "Value_ExplorerRank"
        Me.Value_ExplorerRank.Size = New System.Drawing.Size(1050, 31)
        Me.Value_ExplorerRank.TabIndex = 1566
        Me.Value_ExplorerRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_ExplorerRank
        '
        Me.TXT_ExplorerRank.BackColor = System.Drawing.Color.Black
        Me.TXT_ExplorerRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ExplorerRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ExplorerRank.Location = New System.Drawing.Point(8, 286)
        Me.TXT_ExplorerRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ExplorerRank.Name = "TXT_ExplorerRank"
        Me.TXT_ExplorerRank.Size = New System.Drawing.Size(386, 31)
        Me.TXT_ExplorerRank.TabIndex = 1565
        Me.TXT_ExplorerRank.Text = "EXPLORER RANK"
        Me.TXT_ExplorerRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TradeBar
        '
        Me.Value_TradeBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_TradeBar.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TradeBar.ForeColor = System.Drawing.Color.Black
        Me.Value_TradeBar.Location = New System.Drawing.Point(93, 249)
        Me.Value_TradeBar.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TradeBar.Name = "Value_TradeBar"
        Me.Value_TradeBar.Size = New System.Drawing.Size(0, 8)
        Me.Value_TradeBar.TabIndex = 1564
        Me.Value_TradeBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TradeBarMax
        '
        Me.Value_TradeBarMax.BackColor = System.Drawing.Color.Gray
        Me.Value_TradeBarMax.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TradeBarMax.ForeColor = System.Drawing.Color.Black
        Me.Value_TradeBarMax.Location = New System.Drawing.Point(93, 249)
        Me.Value_TradeBarMax.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TradeBarMax.Name = "Value_TradeBarMax"
        Me.Value_TradeBarMax.Size = New System.Drawing.Size(964, 8)
        Me.Value_TradeBarMax.TabIndex = 1563
        Me.Value_TradeBarMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueP_TradeRank
        '
        Me.ValueP_TradeRank.BackColor = System.Drawing.Color.Black
        Me.ValueP_TradeRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueP_TradeRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValueP_TradeRank.Location = New System.Drawing.Point(8, 232)
        Me.ValueP_TradeRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ValueP_TradeRank.Name = "ValueP_TradeRank"
        Me.ValueP_TradeRank.Size = New System.Drawing.Size(84, 38)
        Me.ValueP_TradeRank.TabIndex = 1562
        Me.ValueP_TradeRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TradeRank
        '
        Me.Value_TradeRank.BackColor = System.Drawing.Color.Black
        Me.Value_TradeRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TradeRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_TradeRank.Location = New System.Drawing.Point(8, 200)
        Me.Value_TradeRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TradeRank.Name = "Value_TradeRank"
        Me.Value_TradeRank.Size = New System.Drawing.Size(1050, 31)
        Me.Value_TradeRank.TabIndex = 1561
        Me.Value_TradeRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_TradeRank
        '
        Me.TXT_TradeRank.BackColor = System.Drawing.Color.Black
        Me.TXT_TradeRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TradeRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TradeRank.Location = New System.Drawing.Point(8, 171)
        Me.TXT_TradeRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_TradeRank.Name = "TXT_TradeRank"
        Me.TXT_TradeRank.Size = New System.Drawing.Size(386, 31)
        Me.TXT_TradeRank.TabIndex = 1560
        Me.TXT_TradeRank.Text = "TRADE RANK"
        Me.TXT_TradeRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_CombatBar
        '
        Me.Value_CombatBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_CombatBar.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CombatBar.ForeColor = System.Drawing.Color.Black
        Me.Value_CombatBar.Location = New System.Drawing.Point(93, 135)
        Me.Value_CombatBar.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CombatBar.Name = "Value_CombatBar"
        Me.Value_CombatBar.Size = New System.Drawing.Size(0, 8)
        Me.Value_CombatBar.TabIndex = 1559
        Me.Value_CombatBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CombatBarMax
        '
        Me.Value_CombatBarMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
    End Sub

End Class
