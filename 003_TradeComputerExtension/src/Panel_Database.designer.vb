Partial Class Panel_Database
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BTN_Control = New System.Windows.Forms.Label()
        Me.BTN_Save = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.Options_Border = New System.Windows.Forms.Label()
        Me.BTN_Hide = New System.Windows.Forms.Label()
        Me.MainLine = New System.Windows.Forms.Label()
        Me.BTN_StarSystems = New System.Windows.Forms.Label()
        Me.BTN_TradeMarkets = New System.Windows.Forms.Label()
        Me.BTN_Locations = New System.Windows.Forms.Label()
        Me.BTN_Commodities = New System.Windows.Forms.Label()
        Me.BTN_Delete = New System.Windows.Forms.Label()
        Me.BTN_Modify = New System.Windows.Forms.Label()
        Me.BTN_New = New System.Windows.Forms.Label()
        Me.FRM_StarSystems = New System.Windows.Forms.Panel()
        Me.BTN_SystemNotes = New System.Windows.Forms.Label()
        Me.TXT_SystemSecurity = New System.Windows.Forms.Label()
        Me.Chk_SystemSecurity = New System.Windows.Forms.Label()
        Me.Value_SystemSecurity = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.PIC_SystemSecurity = New System.Windows.Forms.PictureBox()
        Me.TXT_SystemEconomy = New System.Windows.Forms.Label()
        Me.Chk_SystemEconomy = New System.Windows.Forms.Label()
        Me.Value_SystemEconomy = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.PIC_SystemEconomy = New System.Windows.Forms.PictureBox()
        Me.TXT_SystemGov = New System.Windows.Forms.Label()
        Me.Chk_SystemGov = New System.Windows.Forms.Label()
        Me.Value_SystemGov = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.PIC_SystemGov = New System.Windows.Forms.PictureBox()
        Me.TXT_SystemState = New System.Windows.Forms.Label()
        Me.Chk_SystemState = New System.Windows.Forms.Label()
        Me.Value_SystemState = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.PIC_SystemState = New System.Windows.Forms.PictureBox()
        Me.TXT_SystemFaction = New System.Windows.Forms.Label()
        Me.Chk_SystemFaction = New System.Windows.Forms.Label()
        Me.Value_SystemFaction = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.PIC_SystemFaction = New System.Windows.Forms.PictureBox()
        Me.TXT_SystemAllegiance = New System.Windows.Forms.Label()
        Me.Chk_SystemAllegiance = New System.Windows.Forms.Label()
        Me.Value_SystemAllegiance = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.PIC_SystemAllegiance = New System.Windows.Forms.PictureBox()
        Me.TXT_Power = New System.Windows.Forms.Label()
        Me.Chk_Power = New System.Windows.Forms.Label()
        Me.Value_Power = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.PIC_Power = New System.Windows.Forms.PictureBox()
        Me.TXT_Population = New System.Windows.Forms.Label()
        Me.Chk_Population = New System.Windows.Forms.Label()
        Me.Value_Population = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PIC_Population = New System.Windows.Forms.PictureBox()
        Me.TXT_StarClass = New System.Windows.Forms.Label()
        Me.Chk_StarClass = New System.Windows.Forms.Label()
        Me.Value_StarClass = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PIC_StarClass = New System.Windows.Forms.PictureBox()
        Me.TXT_Cartography = New System.Windows.Forms.Label()
        Me.Chk_Cartography = New System.Windows.Forms.Label()
        Me.Value_Cartography = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PIC_Cartography = New System.Windows.Forms.PictureBox()
        Me.TXT_Z = New System.Windows.Forms.Label()
        Me.Chk_Z = New System.Windows.Forms.Label()
        Me.Value_Z = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TXT_Y = New System.Windows.Forms.Label()
        Me.Chk_Y = New System.Windows.Forms.Label()
        Me.Value_Y = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TXT_X = New System.Windows.Forms.Label()
        Me.Chk_X = New System.Windows.Forms.Label()
        Me.Value_X = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PIC_Coordinates = New System.Windows.Forms.PictureBox()
        Me.TXT_StarSystem = New System.Windows.Forms.Label()
        Me.Chk_StarSystem = New System.Windows.Forms.Label()
        Me.Value_StarSystem = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.PIC_StarSystem = New System.Windows.Forms.PictureBox()
        Me.BTN_SystemData = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FRM_Markets = New System.Windows.Forms.Panel()
        Me.PIC_MBroker = New System.Windows.Forms.PictureBox()
        Me.PIC_TBroker = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Value_MarketRadius = New System.Windows.Forms.Label()
        Me.Chk_MarketRadius = New System.Windows.Forms.Label()
        Me.TXT_MarketRadius = New System.Windows.Forms.Label()
        Me.PIC_Broker = New System.Windows.Forms.PictureBox()
        Me.PIC_BlackMarket = New System.Windows.Forms.PictureBox()
        Me.PIC_Shipyard = New System.Windows.Forms.PictureBox()
        Me.PIC_Outiftting = New System.Windows.Forms.PictureBox()
        Me.PIC_Rearm = New System.Windows.Forms.PictureBox()
        Me.PIC_Repair = New System.Windows.Forms.PictureBox()
        Me.PIC_Refuel = New System.Windows.Forms.PictureBox()
        Me.PIC_MarketServices = New System.Windows.Forms.PictureBox()
        Me.Chk_MarketServices = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Value_MarketVisits = New System.Windows.Forms.Label()
        Me.Chk_MarketVisits = New System.Windows.Forms.Label()
        Me.TXT_MarketVisits = New System.Windows.Forms.Label()
        Me.TXT_MarketSEco = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Value_MarketDistance = New System.Windows.Forms.Label()
        Me.Chk_MarketSEco = New System.Windows.Forms.Label()
        Me.Chk_MarketDistance = New System.Windows.Forms.Label()
        Me.TXT_MarketDistance = New System.Windows.Forms.Label()
        Me.Value_MarketSEco = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Value_MarketSectorID = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Chk_MarketSectorID = New System.Windows.Forms.Label()
        Me.TXT_MarketSectorID = New System.Windows.Forms.Label()
        Me.TXT_MarketPEco = New System.Windows.Forms.Label()
        Me.TXT_MarketLongitude = New System.Windows.Forms.Label()
        Me.Chk_MarketLongitude = New System.Windows.Forms.Label()
        Me.Chk_MarketPEco = New System.Windows.Forms.Label()
        Me.Value_MarketLongitude = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Value_MarketPEco = New System.Windows.Forms.Label()
        Me.TXT_MarketLatitude = New System.Windows.Forms.Label()
        Me.Chk_MarketLatitude = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Value_MarketLatitude = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.PIC_MarketEconomy = New System.Windows.Forms.PictureBox()
        Me.PIC_MarketLatLng = New System.Windows.Forms.PictureBox()
        Me.TXT_MarketSystem = New System.Windows.Forms.Label()
        Me.Chk_MarketSystem = New System.Windows.Forms.Label()
        Me.Value_MarketSystem = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.PIC_MarketSystem = New System.Windows.Forms.PictureBox()
        Me.PIC_MarketRare = New System.Windows.Forms.PictureBox()
        Me.BTN_MarketNotes = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TXT_MarketGov = New System.Windows.Forms.Label()
        Me.Value_MarketRare = New System.Windows.Forms.Label()
        Me.Chk_MarketGov = New System.Windows.Forms.Label()
        Me.Chk_MarketRare = New System.Windows.Forms.Label()
        Me.Value_MarketGov = New System.Windows.Forms.Label()
        Me.TXT_MarketRare = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.PIC_MarketGov = New System.Windows.Forms.PictureBox()
        Me.TXT_MarketState = New System.Windows.Forms.Label()
        Me.Chk_MarketState = New System.Windows.Forms.Label()
        Me.Value_MarketState = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.PIC_MarketState = New System.Windows.Forms.PictureBox()
        Me.TXT_MarketFaction = New System.Windows.Forms.Label()
        Me.Chk_MarketFaction = New System.Windows.Forms.Label()
        Me.Value_MarketFaction = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.PIC_MarketFaction = New System.Windows.Forms.PictureBox()
        Me.TXT_MarketAllegiance = New System.Windows.Forms.Label()
        Me.Chk_MarketAllegiance = New System.Windows.Forms.Label()
        Me.Value_MarketAllegiance = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.PIC_MarketAllegiance = New System.Windows.Forms.PictureBox()
        Me.TXT_MarketPlanet = New System.Windows.Forms.Label()
        Me.Chk_MarketPlanet = New System.Windows.Forms.Label()
        Me.Value_MarketPlanet = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.PIC_MarketPlanet = New System.Windows.Forms.PictureBox()
        Me.TXT_MarketType = New System.Windows.Forms.Label()
        Me.Chk_MarketType = New System.Windows.Forms.Label()
        Me.Value_MarketType = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.PIC_MarketType = New System.Windows.Forms.PictureBox()
        Me.TXT_MarketName = New System.Windows.Forms.Label()
        Me.Chk_MarketName = New System.Windows.Forms.Label()
        Me.Value_MarketName = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.PIC_MarketName = New System.Windows.Forms.PictureBox()
        Me.BTN_MarketData = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.PIC_Highlight = New System.Windows.Forms.Label()
        Me.Market_PlanetCover = New System.Windows.Forms.Label()
        Me.FRM_Notes = New System.Windows.Forms.TextBox()
        Me.FRM_MarketTypes = New System.Windows.Forms.Panel()
        Me.BTN23 = New System.Windows.Forms.Label()
        Me.IMG23 = New System.Windows.Forms.PictureBox()
        Me.BTN22 = New System.Windows.Forms.Label()
        Me.IMG22 = New System.Windows.Forms.PictureBox()
        Me.BTN21 = New System.Windows.Forms.Label()
        Me.IMG21 = New System.Windows.Forms.PictureBox()
        Me.BTN20 = New System.Windows.Forms.Label()
        Me.IMG20 = New System.Windows.Forms.PictureBox()
        Me.BTN19 = New System.Windows.Forms.Label()
        Me.IMG19 = New System.Windows.Forms.PictureBox()
        Me.BTN18 = New System.Windows.Forms.Label()
        Me.BTN17 = New System.Windows.Forms.Label()
        Me.BTN16 = New System.Windows.Forms.Label()
        Me.BTN15 = New System.Windows.Forms.Label()
        Me.BTN14 = New System.Windows.Forms.Label()
        Me.BTN13 = New System.Windows.Forms.Label()
        Me.BTN12 = New System.Windows.Forms.Label()
        Me.BTN11 = New System.Windows.Forms.Label()
        Me.IMG18 = New System.Windows.Forms.PictureBox()
        Me.IMG17 = New System.Windows.Forms.PictureBox()
        Me.IMG16 = New System.Windows.Forms.PictureBox()
        Me.IMG15 = New System.Windows.Forms.PictureBox()
        Me.IMG14 = New System.Windows.Forms.PictureBox()
        Me.IMG13 = New System.Windows.Forms.PictureBox()
        Me.IMG12 = New System.Windows.Forms.PictureBox()
        Me.IMG11 = New System.Windows.Forms.PictureBox()
        Me.BTN10 = New System.Windows.Forms.Label()
        Me.BTN9 = New System.Windows.Forms.Label()
        Me.IMG10 = New System.Windows.Forms.PictureBox()
        Me.IMG9 = New System.Windows.Forms.PictureBox()
        Me.BTN8 = New System.Windows.Forms.Label()
        Me.BTN7 = New System.Windows.Forms.Label()
        Me.BTN6 = New System.Windows.Forms.Label()
        Me.BTN5 = New System.Windows.Forms.Label()
        Me.BTN4 = New System.Windows.Forms.Label()
        Me.BTN3 = New System.Windows.Forms.Label()
        Me.BTN2 = New System.Windows.Forms.Label()
        Me.BTN1 = New System.Windows.Forms.Label()
        Me.IMG8 = New System.Windows.Forms.PictureBox()
        Me.IMG7 = New System.Windows.Forms.PictureBox()
        Me.IMG6 = New System.Windows.Forms.PictureBox()
        Me.IMG5 = New System.Windows.Forms.PictureBox()
        Me.IMG4 = New System.Windows.Forms.PictureBox()
        Me.IMG3 = New System.Windows.Forms.PictureBox()
        Me.IMG2 = New System.Windows.Forms.PictureBox()
        Me.IMG1 = New System.Windows.Forms.PictureBox()
        Me.FRM_Locations = New System.Windows.Forms.Panel()
        Me.Value_LocationNotes = New System.Windows.Forms.TextBox()
        Me.BTN_ActualLat = New System.Windows.Forms.PictureBox()
        Me.BTN_ActualLong = New System.Windows.Forms.PictureBox()
        Me.BTN_ActualRadius = New System.Windows.Forms.PictureBox()
        Me.BTN_ActualPlanet = New System.Windows.Forms.PictureBox()
        Me.BTN_ActualSector = New System.Windows.Forms.PictureBox()
        Me.BTN_ActualSystem = New System.Windows.Forms.PictureBox()
        Me.TXT_LocationRadius = New System.Windows.Forms.Label()
        Me.Chk_LocationRadius = New System.Windows.Forms.Label()
        Me.Value_LocationRadius = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.PIC_LocationRadius = New System.Windows.Forms.PictureBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Value_LocationVisits = New System.Windows.Forms.Label()
        Me.Chk_LocationVisits = New System.Windows.Forms.Label()
        Me.TXT_LocationVisits = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Value_LocationDistance = New System.Windows.Forms.Label()
        Me.Chk_LocationDistance = New System.Windows.Forms.Label()
        Me.TXT_LocationDistance = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Value_LocationSectorID = New System.Windows.Forms.Label()
        Me.Chk_LocationSectorID = New System.Windows.Forms.Label()
        Me.TXT_LocationSectorID = New System.Windows.Forms.Label()
        Me.TXT_LocationLongitude = New System.Windows.Forms.Label()
        Me.Chk_LocationLongitude = New System.Windows.Forms.Label()
        Me.Value_LocationLongitude = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.TXT_LocationLatitude = New System.Windows.Forms.Label()
        Me.Chk_LocationLatitude = New System.Windows.Forms.Label()
        Me.Value_LocationLatitude = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.PIC_LocationLatLng = New System.Windows.Forms.PictureBox()
        Me.TXT_LocationSystem = New System.Windows.Forms.Label()
        Me.Chk_LocationSystem = New System.Windows.Forms.Label()
        Me.Value_LocationSystem = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.PIC_LocationSystem = New System.Windows.Forms.PictureBox()
        Me.TXT_LocationNotes = New System.Windows.Forms.Label()
        Me.TXT_LocationPlanet = New System.Windows.Forms.Label()
        Me.Chk_LocationPlanet = New System.Windows.Forms.Label()
        Me.Value_LocationPlanet = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.PIC_LocationPlanet = New System.Windows.Forms.PictureBox()
        Me.TXT_LocationType = New System.Windows.Forms.Label()
        Me.Chk_LocationType = New System.Windows.Forms.Label()
        Me.Value_LocationType = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.PIC_LocationType = New System.Windows.Forms.PictureBox()
        Me.TXT_LocationName = New System.Windows.Forms.Label()
        Me.Chk_LocationName = New System.Windows.Forms.Label()
        Me.Value_LocationName = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.PIC_LocationName = New System.Windows.Forms.PictureBox()
        Me.TXT_LocationData = New System.Windows.Forms.Label()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.Location_PlanetCover = New System.Windows.Forms.Label()
        Me.FRM_Commodities = New System.Windows.Forms.Panel()
        Me.TXT_CommoditySPA = New System.Windows.Forms.Label()
        Me.Chk_CommoditySPA = New System.Windows.Forms.Label()
        Me.Value_CommoditySPA = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.PIC_CommoditySPA = New System.Windows.Forms.PictureBox()
        Me.TXT_CommodityRUS = New System.Windows.Forms.Label()
        Me.Chk_CommodityRUS = New System.Windows.Forms.Label()
        Me.Value_CommodityRUS = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.PIC_CommodityRUS = New System.Windows.Forms.PictureBox()
        Me.TXT_CommodityFRA = New System.Windows.Forms.Label()
        Me.Chk_CommodityFRA = New System.Windows.Forms.Label()
        Me.Value_CommodityFRA = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.PIC_CommodityFRA = New System.Windows.Forms.PictureBox()
        Me.TXT_CommodityGER = New System.Windows.Forms.Label()
        Me.Chk_CommodityGER = New System.Windows.Forms.Label()
        Me.Value_CommodityGER = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.PIC_CommodityGER = New System.Windows.Forms.PictureBox()
        Me.TXT_CommodityCategory = New System.Windows.Forms.Label()
        Me.Chk_CommodityCategory = New System.Windows.Forms.Label()
        Me.Value_CommodityCategory = New System.Windows.Forms.Label()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.PIC_CommodityCategory = New System.Windows.Forms.PictureBox()
        Me.TXT_Translations = New System.Windows.Forms.Label()
        Me.TXT_CommodityFrontierID = New System.Windows.Forms.Label()
        Me.Chk_CommodityFrontierID = New System.Windows.Forms.Label()
        Me.Value_CommodityFrontierID = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.PIC_CommodityFrontierID = New System.Windows.Forms.PictureBox()
        Me.TXT_CommodityAverage = New System.Windows.Forms.Label()
        Me.Chk_CommodityAverage = New System.Windows.Forms.Label()
        Me.Value_CommodityAverage = New System.Windows.Forms.Label()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.PIC_CommodityAverage = New System.Windows.Forms.PictureBox()
        Me.TXT_CommodityName = New System.Windows.Forms.Label()
        Me.Chk_CommodityName = New System.Windows.Forms.Label()
        Me.Value_CommodityName = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.PIC_CommodityName = New System.Windows.Forms.PictureBox()
        Me.TXT_CommodityData = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.LB_Data = New System.Windows.Forms.ListBox()
        Me.TB_Data = New System.Windows.Forms.TextBox()
        Me.Panel_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SubLine = New System.Windows.Forms.Label()
        Me.TXT_Help1 = New System.Windows.Forms.Label()
        Me.TXT_Help2 = New System.Windows.Forms.Label()
        Me.TXT_Help3 = New System.Windows.Forms.Label()
        Me.PictureDatabase = New System.Windows.Forms.PictureBox()
        Me.FRM_StarSystems.SuspendLayout()
        CType(Me.PIC_SystemSecurity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_SystemEconomy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_SystemGov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_SystemState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_SystemFaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_SystemAllegiance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Power, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Population, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_StarClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Cartography, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Coordinates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_StarSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Markets.SuspendLayout()
        CType(Me.PIC_MBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_TBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Broker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_BlackMarket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Shipyard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Outiftting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Rearm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Repair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Refuel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_MarketServices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_MarketEconomy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_MarketLatLng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_MarketSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_MarketRare, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_MarketGov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_MarketState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_MarketFaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_MarketAllegiance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_MarketPlanet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_MarketType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_MarketName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_MarketTypes.SuspendLayout()
        CType(Me.IMG23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Locations.SuspendLayout()
        CType(Me.BTN_ActualLat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_ActualLong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_ActualRadius, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_ActualPlanet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_ActualSector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_ActualSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_LocationRadius, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_LocationLatLng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_LocationSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_LocationPlanet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_LocationType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_LocationName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Commodities.SuspendLayout()
        CType(Me.PIC_CommoditySPA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CommodityRUS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CommodityFRA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CommodityGER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CommodityCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CommodityFrontierID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CommodityAverage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_CommodityName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTN_Control
        '
        Me.BTN_Control.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Control.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Control.ForeColor = System.Drawing.Color.Black
        Me.BTN_Control.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Control.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(174, 28)
        Me.BTN_Control.TabIndex = 1294
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Save
        '
        Me.BTN_Save.BackColor = System.Drawing.Color.Red
        Me.BTN_Save.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Save.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Save.ForeColor = System.Drawing.Color.Black
        Me.BTN_Save.Location = New System.Drawing.Point(915, 0)
        Me.BTN_Save.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Save.Name = "BTN_Save"
        Me.BTN_Save.Size = New System.Drawing.Size(200, 28)
        Me.BTN_Save.TabIndex = 1293
        Me.BTN_Save.Text = "SAVE"
        Me.BTN_Save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Info
        '
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(520, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(238, 28)
        Me.Panel_Info.TabIndex = 1292
        Me.Panel_Info.Text = "DATABASE"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Options_Border
        '
        Me.Options_Border.BackColor = System.Drawing.Color.Black
        Me.Options_Border.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Options_Border.Location = New System.Drawing.Point(0, 29)
        Me.Options_Border.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Options_Border.Name = "Options_Border"
        Me.Options_Border.Size = New System.Drawing.Size(1278, 671)
        Me.Options_Border.TabIndex = 1290
        '
        'BTN_Hide
        '
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(1128, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(149, 28)
        Me.BTN_Hide.TabIndex = 1291
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainLine
        '
        Me.MainLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MainLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainLine.ForeColor = System.Drawing.Color.Black
        Me.MainLine.Location = New System.Drawing.Point(210, 102)
        Me.MainLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MainLine.Name = "MainLine"
        Me.MainLine.Size = New System.Drawing.Size(1048, 5)
        Me.MainLine.TabIndex = 1469
        Me.MainLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_StarSystems
        '
        Me.BTN_StarSystems.AutoEllipsis = True
        Me.BTN_StarSystems.BackColor = System.Drawing.Color.Black
        Me.BTN_StarSystems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_StarSystems.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_StarSystems.ForeColor = System.Drawing.Color.White
        Me.BTN_StarSystems.Location = New System.Drawing.Point(220, 51)
        Me.BTN_StarSystems.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_StarSystems.Name = "BTN_StarSystems"
        Me.BTN_StarSystems.Size = New System.Drawing.Size(248, 37)
        Me.BTN_StarSystems.TabIndex = 1468
        Me.BTN_StarSystems.Text = "STAR SYSTEMS"
        Me.BTN_StarSystems.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_TradeMarkets
        '
        Me.BTN_TradeMarkets.AutoEllipsis = True
        Me.BTN_TradeMarkets.BackColor = System.Drawing.Color.Black
        Me.BTN_TradeMarkets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_TradeMarkets.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_TradeMarkets.ForeColor = System.Drawing.Color.White
        Me.BTN_TradeMarkets.Location = New System.Drawing.Point(478, 51)
        Me.BTN_TradeMarkets.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_TradeMarkets.Name = "BTN_TradeMarkets"
        Me.BTN_TradeMarkets.Size = New System.Drawing.Size(248, 37)
        Me.BTN_TradeMarkets.TabIndex = 1472
        Me.BTN_TradeMarkets.Text = "TRADE MARKETS"
        Me.BTN_TradeMarkets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Locations
        '
        Me.BTN_Locations.AutoEllipsis = True
        Me.BTN_Locations.BackColor = System.Drawing.Color.Black
        Me.BTN_Locations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Locations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Locations.ForeColor = System.Drawing.Color.White
        Me.BTN_Locations.Location = New System.Drawing.Point(740, 51)
        Me.BTN_Locations.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Locations.Name = "BTN_Locations"
        Me.BTN_Locations.Size = New System.Drawing.Size(248, 37)
        Me.BTN_Locations.TabIndex = 1473
        Me.BTN_Locations.Text = "LOCATIONS"
        Me.BTN_Locations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Commodities
        '
        Me.BTN_Commodities.AutoEllipsis = True
        Me.BTN_Commodities.BackColor = System.Drawing.Color.Black
        Me.BTN_Commodities.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Commodities.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Commodities.ForeColor = System.Drawing.Color.White
        Me.BTN_Commodities.Location = New System.Drawing.Point(1000, 51)
        Me.BTN_Commodities.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Commodities.Name = "BTN_Commodities"
        Me.BTN_Commodities.Size = New System.Drawing.Size(248, 37)
        Me.BTN_Commodities.TabIndex = 1474
        Me.BTN_Commodities.Text = "COMMODITIES"
        Me.BTN_Commodities.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Delete
        '
        Me.BTN_Delete.AutoEllipsis = True
        Me.BTN_Delete.BackColor = System.Drawing.Color.Black
        Me.BTN_Delete.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Delete.ForeColor = System.Drawing.Color.White
        Me.BTN_Delete.Location = New System.Drawing.Point(916, 114)
        Me.BTN_Delete.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Delete.Name = "BTN_Delete"
        Me.BTN_Delete.Size = New System.Drawing.Size(333, 38)
        Me.BTN_Delete.TabIndex = 1477
        Me.BTN_Delete.Text = "DELETE ENTRY"
        Me.BTN_Delete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Modify
        '
        Me.BTN_Modify.AutoEllipsis = True
        Me.BTN_Modify.BackColor = System.Drawing.Color.Black
        Me.BTN_Modify.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Modify.ForeColor = System.Drawing.Color.White
        Me.BTN_Modify.Location = New System.Drawing.Point(568, 114)
        Me.BTN_Modify.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Modify.Name = "BTN_Modify"
        Me.BTN_Modify.Size = New System.Drawing.Size(333, 38)
        Me.BTN_Modify.TabIndex = 1476
        Me.BTN_Modify.Text = "MODIFY ENTRY"
        Me.BTN_Modify.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_New
        '
        Me.BTN_New.AutoEllipsis = True
        Me.BTN_New.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_New.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_New.ForeColor = System.Drawing.Color.Black
        Me.BTN_New.Location = New System.Drawing.Point(220, 114)
        Me.BTN_New.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_New.Name = "BTN_New"
        Me.BTN_New.Size = New System.Drawing.Size(333, 37)
        Me.BTN_New.TabIndex = 1475
        Me.BTN_New.Text = "NEW ENTRY"
        Me.BTN_New.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_StarSystems
        '
        Me.FRM_StarSystems.BackColor = System.Drawing.Color.Black
        Me.FRM_StarSystems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_StarSystems.Controls.Add(Me.BTN_SystemNotes)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_SystemSecurity)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_SystemSecurity)
        Me.FRM_StarSystems.Controls.Add(Me.Value_SystemSecurity)
        Me.FRM_StarSystems.Controls.Add(Me.Label38)
        Me.FRM_StarSystems.Controls.Add(Me.PIC_SystemSecurity)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_SystemEconomy)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_SystemEconomy)
        Me.FRM_StarSystems.Controls.Add(Me.Value_SystemEconomy)
        Me.FRM_StarSystems.Controls.Add(Me.Label42)
        Me.FRM_StarSystems.Controls.Add(Me.PIC_SystemEconomy)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_SystemGov)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_SystemGov)
        Me.FRM_StarSystems.Controls.Add(Me.Value_SystemGov)
        Me.FRM_StarSystems.Controls.Add(Me.Label46)
        Me.FRM_StarSystems.Controls.Add(Me.PIC_SystemGov)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_SystemState)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_SystemState)
        Me.FRM_StarSystems.Controls.Add(Me.Value_SystemState)
        Me.FRM_StarSystems.Controls.Add(Me.Label50)
        Me.FRM_StarSystems.Controls.Add(Me.PIC_SystemState)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_SystemFaction)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_SystemFaction)
        Me.FRM_StarSystems.Controls.Add(Me.Value_SystemFaction)
        Me.FRM_StarSystems.Controls.Add(Me.Label54)
        Me.FRM_StarSystems.Controls.Add(Me.PIC_SystemFaction)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_SystemAllegiance)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_SystemAllegiance)
        Me.FRM_StarSystems.Controls.Add(Me.Value_SystemAllegiance)
        Me.FRM_StarSystems.Controls.Add(Me.Label58)
        Me.FRM_StarSystems.Controls.Add(Me.PIC_SystemAllegiance)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_Power)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_Power)
        Me.FRM_StarSystems.Controls.Add(Me.Value_Power)
        Me.FRM_StarSystems.Controls.Add(Me.Label34)
        Me.FRM_StarSystems.Controls.Add(Me.PIC_Power)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_Population)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_Population)
        Me.FRM_StarSystems.Controls.Add(Me.Value_Population)
        Me.FRM_StarSystems.Controls.Add(Me.Label30)
        Me.FRM_StarSystems.Controls.Add(Me.PIC_Population)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_StarClass)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_StarClass)
        Me.FRM_StarSystems.Controls.Add(Me.Value_StarClass)
        Me.FRM_StarSystems.Controls.Add(Me.Label26)
        Me.FRM_StarSystems.Controls.Add(Me.PIC_StarClass)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_Cartography)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_Cartography)
        Me.FRM_StarSystems.Controls.Add(Me.Value_Cartography)
        Me.FRM_StarSystems.Controls.Add(Me.Label22)
        Me.FRM_StarSystems.Controls.Add(Me.PIC_Cartography)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_Z)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_Z)
        Me.FRM_StarSystems.Controls.Add(Me.Value_Z)
        Me.FRM_StarSystems.Controls.Add(Me.Label18)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_Y)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_Y)
        Me.FRM_StarSystems.Controls.Add(Me.Value_Y)
        Me.FRM_StarSystems.Controls.Add(Me.Label14)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_X)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_X)
        Me.FRM_StarSystems.Controls.Add(Me.Value_X)
        Me.FRM_StarSystems.Controls.Add(Me.Label10)
        Me.FRM_StarSystems.Controls.Add(Me.PIC_Coordinates)
        Me.FRM_StarSystems.Controls.Add(Me.TXT_StarSystem)
        Me.FRM_StarSystems.Controls.Add(Me.Chk_StarSystem)
        Me.FRM_StarSystems.Controls.Add(Me.Value_StarSystem)
        Me.FRM_StarSystems.Controls.Add(Me.Label104)
        Me.FRM_StarSystems.Controls.Add(Me.PIC_StarSystem)
        Me.FRM_StarSystems.Controls.Add(Me.BTN_SystemData)
        Me.FRM_StarSystems.Controls.Add(Me.Label5)
        Me.FRM_StarSystems.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_StarSystems.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_StarSystems.Location = New System.Drawing.Point(18, 183)
        Me.FRM_StarSystems.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_StarSystems.Name = "FRM_StarSystems"
        Me.FRM_StarSystems.Size = New System.Drawing.Size(1240, 497)
        Me.FRM_StarSystems.TabIndex = 1478
        '
        'BTN_SystemNotes
        '
        Me.BTN_SystemNotes.BackColor = System.Drawing.Color.Black
        Me.BTN_SystemNotes.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SystemNotes.ForeColor = System.Drawing.Color.White
        Me.BTN_SystemNotes.Location = New System.Drawing.Point(615, 14)
        Me.BTN_SystemNotes.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_SystemNotes.Name = "BTN_SystemNotes"
        Me.BTN_SystemNotes.Size = New System.Drawing.Size(609, 40)
        Me.BTN_SystemNotes.TabIndex = 2214
        Me.BTN_SystemNotes.Text = "STAR SYSTEM NOTES"
        Me.BTN_SystemNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SystemSecurity
        '
        Me.TXT_SystemSecurity.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemSecurity.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemSecurity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemSecurity.Location = New System.Drawing.Point(710, 417)
        Me.TXT_SystemSecurity.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_SystemSecurity.Name = "TXT_SystemSecurity"
        Me.TXT_SystemSecurity.Size = New System.Drawing.Size(514, 28)
        Me.TXT_SystemSecurity.TabIndex = 2213
        Me.TXT_SystemSecurity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_SystemSecurity
        '
        Me.Chk_SystemSecurity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_SystemSecurity.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_SystemSecurity.ForeColor = System.Drawing.Color.Black
        Me.Chk_SystemSecurity.Location = New System.Drawing.Point(704, 415)
        Me.Chk_SystemSecurity.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_SystemSecurity.Name = "Chk_SystemSecurity"
        Me.Chk_SystemSecurity.Size = New System.Drawing.Size(6, 62)
        Me.Chk_SystemSecurity.TabIndex = 2212
        Me.Chk_SystemSecurity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemSecurity
        '
        Me.Value_SystemSecurity.AutoEllipsis = True
        Me.Value_SystemSecurity.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SystemSecurity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemSecurity.ForeColor = System.Drawing.Color.White
        Me.Value_SystemSecurity.Location = New System.Drawing.Point(710, 445)
        Me.Value_SystemSecurity.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SystemSecurity.Name = "Value_SystemSecurity"
        Me.Value_SystemSecurity.Size = New System.Drawing.Size(514, 31)
        Me.Value_SystemSecurity.TabIndex = 2210
        Me.Value_SystemSecurity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(706, 475)
        Me.Label38.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(518, 2)
        Me.Label38.TabIndex = 2211
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_SystemSecurity
        '
        Me.PIC_SystemSecurity.BackColor = System.Drawing.Color.Black
        Me.PIC_SystemSecurity.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_SystemSecurity.Location = New System.Drawing.Point(636, 415)
        Me.PIC_SystemSecurity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_SystemSecurity.Name = "PIC_SystemSecurity"
        Me.PIC_SystemSecurity.Size = New System.Drawing.Size(60, 62)
        Me.PIC_SystemSecurity.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_SystemSecurity.TabIndex = 2209
        Me.PIC_SystemSecurity.TabStop = False
        '
        'TXT_SystemEconomy
        '
        Me.TXT_SystemEconomy.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemEconomy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemEconomy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemEconomy.Location = New System.Drawing.Point(710, 346)
        Me.TXT_SystemEconomy.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_SystemEconomy.Name = "TXT_SystemEconomy"
        Me.TXT_SystemEconomy.Size = New System.Drawing.Size(514, 28)
        Me.TXT_SystemEconomy.TabIndex = 2208
        Me.TXT_SystemEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_SystemEconomy
        '
        Me.Chk_SystemEconomy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_SystemEconomy.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_SystemEconomy.ForeColor = System.Drawing.Color.Black
        Me.Chk_SystemEconomy.Location = New System.Drawing.Point(704, 345)
        Me.Chk_SystemEconomy.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_SystemEconomy.Name = "Chk_SystemEconomy"
        Me.Chk_SystemEconomy.Size = New System.Drawing.Size(6, 62)
        Me.Chk_SystemEconomy.TabIndex = 2207
        Me.Chk_SystemEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemEconomy
        '
        Me.Value_SystemEconomy.AutoEllipsis = True
        Me.Value_SystemEconomy.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SystemEconomy.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemEconomy.ForeColor = System.Drawing.Color.White
        Me.Value_SystemEconomy.Location = New System.Drawing.Point(710, 374)
        Me.Value_SystemEconomy.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SystemEconomy.Name = "Value_SystemEconomy"
        Me.Value_SystemEconomy.Size = New System.Drawing.Size(514, 31)
        Me.Value_SystemEconomy.TabIndex = 2205
        Me.Value_SystemEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(706, 405)
        Me.Label42.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(518, 2)
        Me.Label42.TabIndex = 2206
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_SystemEconomy
        '
        Me.PIC_SystemEconomy.BackColor = System.Drawing.Color.Black
        Me.PIC_SystemEconomy.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_SystemEconomy.Location = New System.Drawing.Point(636, 345)
        Me.PIC_SystemEconomy.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_SystemEconomy.Name = "PIC_SystemEconomy"
        Me.PIC_SystemEconomy.Size = New System.Drawing.Size(60, 62)
        Me.PIC_SystemEconomy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_SystemEconomy.TabIndex = 2204
        Me.PIC_SystemEconomy.TabStop = False
        '
        'TXT_SystemGov
        '
        Me.TXT_SystemGov.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemGov.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemGov.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemGov.Location = New System.Drawing.Point(710, 275)
        Me.TXT_SystemGov.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_SystemGov.Name = "TXT_SystemGov"
        Me.TXT_SystemGov.Size = New System.Drawing.Size(514, 28)
        Me.TXT_SystemGov.TabIndex = 2203
        Me.TXT_SystemGov.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_SystemGov
        '
        Me.Chk_SystemGov.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_SystemGov.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_SystemGov.ForeColor = System.Drawing.Color.Black
        Me.Chk_SystemGov.Location = New System.Drawing.Point(704, 274)
        Me.Chk_SystemGov.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_SystemGov.Name = "Chk_SystemGov"
        Me.Chk_SystemGov.Size = New System.Drawing.Size(6, 62)
        Me.Chk_SystemGov.TabIndex = 2202
        Me.Chk_SystemGov.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemGov
        '
        Me.Value_SystemGov.AutoEllipsis = True
        Me.Value_SystemGov.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SystemGov.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemGov.ForeColor = System.Drawing.Color.White
        Me.Value_SystemGov.Location = New System.Drawing.Point(710, 303)
        Me.Value_SystemGov.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SystemGov.Name = "Value_SystemGov"
        Me.Value_SystemGov.Size = New System.Drawing.Size(514, 31)
        Me.Value_SystemGov.TabIndex = 2200
        Me.Value_SystemGov.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(706, 334)
        Me.Label46.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(518, 2)
        Me.Label46.TabIndex = 2201
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_SystemGov
        '
        Me.PIC_SystemGov.BackColor = System.Drawing.Color.Black
        Me.PIC_SystemGov.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_SystemGov.Location = New System.Drawing.Point(636, 274)
        Me.PIC_SystemGov.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_SystemGov.Name = "PIC_SystemGov"
        Me.PIC_SystemGov.Size = New System.Drawing.Size(60, 62)
        Me.PIC_SystemGov.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_SystemGov.TabIndex = 2199
        Me.PIC_SystemGov.TabStop = False
        '
        'TXT_SystemState
        '
        Me.TXT_SystemState.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemState.Location = New System.Drawing.Point(710, 205)
        Me.TXT_SystemState.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_SystemState.Name = "TXT_SystemState"
        Me.TXT_SystemState.Size = New System.Drawing.Size(514, 28)
        Me.TXT_SystemState.TabIndex = 2198
        Me.TXT_SystemState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_SystemState
        '
        Me.Chk_SystemState.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_SystemState.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_SystemState.ForeColor = System.Drawing.Color.Black
        Me.Chk_SystemState.Location = New System.Drawing.Point(704, 203)
        Me.Chk_SystemState.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_SystemState.Name = "Chk_SystemState"
        Me.Chk_SystemState.Size = New System.Drawing.Size(6, 62)
        Me.Chk_SystemState.TabIndex = 2197
        Me.Chk_SystemState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemState
        '
        Me.Value_SystemState.AutoEllipsis = True
        Me.Value_SystemState.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SystemState.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemState.ForeColor = System.Drawing.Color.White
        Me.Value_SystemState.Location = New System.Drawing.Point(710, 232)
        Me.Value_SystemState.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SystemState.Name = "Value_SystemState"
        Me.Value_SystemState.Size = New System.Drawing.Size(514, 31)
        Me.Value_SystemState.TabIndex = 2195
        Me.Value_SystemState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(706, 263)
        Me.Label50.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(518, 2)
        Me.Label50.TabIndex = 2196
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_SystemState
        '
        Me.PIC_SystemState.BackColor = System.Drawing.Color.Black
        Me.PIC_SystemState.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_SystemState.Location = New System.Drawing.Point(636, 203)
        Me.PIC_SystemState.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_SystemState.Name = "PIC_SystemState"
        Me.PIC_SystemState.Size = New System.Drawing.Size(60, 62)
        Me.PIC_SystemState.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_SystemState.TabIndex = 2194
        Me.PIC_SystemState.TabStop = False
        '
        'TXT_SystemFaction
        '
        Me.TXT_SystemFaction.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemFaction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemFaction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemFaction.Location = New System.Drawing.Point(710, 134)
        Me.TXT_SystemFaction.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_SystemFaction.Name = "TXT_SystemFaction"
        Me.TXT_SystemFaction.Size = New System.Drawing.Size(514, 28)
        Me.TXT_SystemFaction.TabIndex = 2193
        Me.TXT_SystemFaction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_SystemFaction
        '
        Me.Chk_SystemFaction.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
