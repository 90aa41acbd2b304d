Partial Class Panel_SummaryInfo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TXT_StarY = New System.Windows.Forms.Label()
        Me.TXT_BodyCount = New System.Windows.Forms.Label()
        Me.TXT_StarCount = New System.Windows.Forms.Label()
        Me.TB_NoteStar = New System.Windows.Forms.TextBox()
        Me.TXT_StarClass = New System.Windows.Forms.Label()
        Me.TXT_StarLastVisit = New System.Windows.Forms.Label()
        Me.TXT_StarSOK = New System.Windows.Forms.Label()
        Me.TXT_StarVisits = New System.Windows.Forms.Label()
        Me.TXT_StarZ = New System.Windows.Forms.Label()
        Me.TXT_StarX = New System.Windows.Forms.Label()
        Me.Value_StarClass = New System.Windows.Forms.Label()
        Me.Value_StarSOK = New System.Windows.Forms.Label()
        Me.Value_StarScoop = New System.Windows.Forms.Label()
        Me.Value_StarX = New System.Windows.Forms.Label()
        Me.Value_StarY = New System.Windows.Forms.Label()
        Me.Value_StarZ = New System.Windows.Forms.Label()
        Me.Value_StarVisits = New System.Windows.Forms.Label()
        Me.Value_StarCount = New System.Windows.Forms.Label()
        Me.Value_BodyCount = New System.Windows.Forms.Label()
        Me.Value_StarLastVisit = New System.Windows.Forms.Label()
        Me.TXT_StarScoop = New System.Windows.Forms.Label()
        Me.FRM_StarDetails = New System.Windows.Forms.Panel()
        Me.TXT_StarDetails = New System.Windows.Forms.Label()
        Me.FRM_Notes = New System.Windows.Forms.Panel()
        Me.BTN_Save = New System.Windows.Forms.Label()
        Me.TXT_Notes = New System.Windows.Forms.Label()
        Me.FRM_StarSummary = New System.Windows.Forms.Panel()
        Me.Value_Population = New System.Windows.Forms.Label()
        Me.TXT_Population = New System.Windows.Forms.Label()
        Me.TXT_StarSummary = New System.Windows.Forms.Label()
        Me.Value_RegLocs = New System.Windows.Forms.Label()
        Me.Value_SystemAllegiance = New System.Windows.Forms.Label()
        Me.Value_URegs = New System.Windows.Forms.Label()
        Me.Value_SystemSecurity = New System.Windows.Forms.Label()
        Me.Value_SystemEconomy = New System.Windows.Forms.Label()
        Me.Value_RegSpace = New System.Windows.Forms.Label()
        Me.TXT_SystemGovernment = New System.Windows.Forms.Label()
        Me.Value_RegPlanet = New System.Windows.Forms.Label()
        Me.Value_SystemGovernment = New System.Windows.Forms.Label()
        Me.TXT_SystemAllegiance = New System.Windows.Forms.Label()
        Me.Value_SystemFaction = New System.Windows.Forms.Label()
        Me.TXT_SystemEconomy = New System.Windows.Forms.Label()
        Me.TXT_RegPlanet = New System.Windows.Forms.Label()
        Me.TXT_SystemFaction = New System.Windows.Forms.Label()
        Me.Value_SystemFactionState = New System.Windows.Forms.Label()
        Me.TXT_SystemSecurity = New System.Windows.Forms.Label()
        Me.TXT_SystemFactionState = New System.Windows.Forms.Label()
        Me.TXT_URegs = New System.Windows.Forms.Label()
        Me.TXT_RegLocs = New System.Windows.Forms.Label()
        Me.TXT_RegSpace = New System.Windows.Forms.Label()
        Me.FRM_Planet = New System.Windows.Forms.Panel()
        Me.Value_PlanetType = New System.Windows.Forms.Label()
        Me.TXT_PlanetType = New System.Windows.Forms.Label()
        Me.TXT_PlanetName = New System.Windows.Forms.Label()
        Me.Value_Volcanism = New System.Windows.Forms.Label()
        Me.Value_PlanetDistance = New System.Windows.Forms.Label()
        Me.Value_Temperature = New System.Windows.Forms.Label()
        Me.Value_Gravity = New System.Windows.Forms.Label()
        Me.Value_EarthMasses = New System.Windows.Forms.Label()
        Me.Value_Atmosphere = New System.Windows.Forms.Label()
        Me.TXT_Diameter = New System.Windows.Forms.Label()
        Me.Value_Pressure = New System.Windows.Forms.Label()
        Me.Value_Diameter = New System.Windows.Forms.Label()
        Me.TXT_PlanetDistance = New System.Windows.Forms.Label()
        Me.Value_Landable = New System.Windows.Forms.Label()
        Me.TXT_EarthMasses = New System.Windows.Forms.Label()
        Me.TXT_Pressure = New System.Windows.Forms.Label()
        Me.TXT_Landable = New System.Windows.Forms.Label()
        Me.Value_TerraformState = New System.Windows.Forms.Label()
        Me.TXT_Gravity = New System.Windows.Forms.Label()
        Me.TXT_TerrafromState = New System.Windows.Forms.Label()
        Me.TXT_Temperature = New System.Windows.Forms.Label()
        Me.TXT_Volcanism = New System.Windows.Forms.Label()
        Me.TXT_Atmosphere = New System.Windows.Forms.Label()
        Me.FRM_Markets = New System.Windows.Forms.Panel()
        Me.PIC_Service2 = New System.Windows.Forms.PictureBox()
        Me.PIC_Service1 = New System.Windows.Forms.PictureBox()
        Me.PIC_Service9 = New System.Windows.Forms.PictureBox()
        Me.Value_CargoHint = New System.Windows.Forms.Label()
        Me.Value_BestBuyWare = New System.Windows.Forms.Label()
        Me.Value_BestBuyCat = New System.Windows.Forms.Label()
        Me.TXT_BestBuy = New System.Windows.Forms.Label()
        Me.Value_BestBuyPic = New System.Windows.Forms.PictureBox()
        Me.Value_BestSellWare = New System.Windows.Forms.Label()
        Me.Value_BestSellCat = New System.Windows.Forms.Label()
        Me.TXT_BestSell = New System.Windows.Forms.Label()
        Me.Value_BestSellPic = New System.Windows.Forms.PictureBox()
        Me.Value_MarketType = New System.Windows.Forms.Label()
        Me.TXT_MarketType = New System.Windows.Forms.Label()
        Me.TXT_MarketName = New System.Windows.Forms.Label()
        Me.Value_MarketDistance = New System.Windows.Forms.Label()
        Me.Value_MarketLastVisit = New System.Windows.Forms.Label()
        Me.Value_MarketFaction = New System.Windows.Forms.Label()
        Me.Value_MarketGovernment = New System.Windows.Forms.Label()
        Me.Value_LastUpdate = New System.Windows.Forms.Label()
        Me.TXT_MarketAllegiance = New System.Windows.Forms.Label()
        Me.Value_MarketVisits = New System.Windows.Forms.Label()
        Me.Value_MarketAllegiance = New System.Windows.Forms.Label()
        Me.TXT_MarketDistance = New System.Windows.Forms.Label()
        Me.Value_MarketFactionState = New System.Windows.Forms.Label()
        Me.TXT_MarketGovernment = New System.Windows.Forms.Label()
        Me.TXT_MarketVisits = New System.Windows.Forms.Label()
        Me.TXT_MarketFactionState = New System.Windows.Forms.Label()
        Me.Value_MarketEconomy = New System.Windows.Forms.Label()
        Me.TXT_MarketFaction = New System.Windows.Forms.Label()
        Me.TXT_MarketEconomy = New System.Windows.Forms.Label()
        Me.TXT_MarketLastVisit = New System.Windows.Forms.Label()
        Me.TXT_MarketServices = New System.Windows.Forms.Label()
        Me.TXT_LastUpdate = New System.Windows.Forms.Label()
        Me.PIC_Service8 = New System.Windows.Forms.PictureBox()
        Me.PIC_Service7 = New System.Windows.Forms.PictureBox()
        Me.PIC_Service6 = New System.Windows.Forms.PictureBox()
        Me.PIC_Service5 = New System.Windows.Forms.PictureBox()
        Me.PIC_Service4 = New System.Windows.Forms.PictureBox()
        Me.PIC_Service3 = New System.Windows.Forms.PictureBox()
        Me.FRM_Locations = New System.Windows.Forms.Panel()
        Me.Value_Recorded = New System.Windows.Forms.Label()
        Me.TXT_Recorded = New System.Windows.Forms.Label()
        Me.Value_LocType = New System.Windows.Forms.Label()
        Me.TXT_LocType = New System.Windows.Forms.Label()
        Me.TXT_LocationName = New System.Windows.Forms.Label()
        Me.Value_LocDistance = New System.Windows.Forms.Label()
        Me.Value_LocLastVist = New System.Windows.Forms.Label()
        Me.Value_Latitude = New System.Windows.Forms.Label()
        Me.Value_LocPlanetName = New System.Windows.Forms.Label()
        Me.TXT_LocPlanetary = New System.Windows.Forms.Label()
        Me.Value_LocVisits = New System.Windows.Forms.Label()
        Me.Value_LocPlanetary = New System.Windows.Forms.Label()
        Me.TXT_LocDistance = New System.Windows.Forms.Label()
        Me.Value_Longitude = New System.Windows.Forms.Label()
        Me.TXT_LocPlanetName = New System.Windows.Forms.Label()
        Me.TXT_LocVisits = New System.Windows.Forms.Label()
        Me.TXT_Longitude = New System.Windows.Forms.Label()
        Me.TXT_Latitude = New System.Windows.Forms.Label()
        Me.TXT_LocLastVisit = New System.Windows.Forms.Label()
        Me.Panel_Tooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TXT_BioSignals = New System.Windows.Forms.Label()
        Me.TXT_GeoSignals = New System.Windows.Forms.Label()
        Me.Value_GeoSignals = New System.Windows.Forms.Label()
        Me.Value_BioSignals = New System.Windows.Forms.Label()
        Me.FRM_StarDetails.SuspendLayout()
        Me.FRM_Notes.SuspendLayout()
        Me.FRM_StarSummary.SuspendLayout()
        Me.FRM_Planet.SuspendLayout()
        Me.FRM_Markets.SuspendLayout()
        CType(Me.PIC_Service2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Service1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Service9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Value_BestBuyPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Value_BestSellPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Service8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Service7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Service6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Service5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Service4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Service3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Locations.SuspendLayout()
        Me.SuspendLayout()
        '
        'TXT_StarY
        '
        Me.TXT_StarY.BackColor = System.Drawing.Color.Black
        Me.TXT_StarY.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarY.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarY.Location = New System.Drawing.Point(4, 164)
        Me.TXT_StarY.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarY.Name = "TXT_StarY"
        Me.TXT_StarY.Size = New System.Drawing.Size(181, 15)
        Me.TXT_StarY.TabIndex = 1637
        Me.TXT_StarY.Text = "Y-COORDINATE"
        Me.TXT_StarY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BodyCount
        '
        Me.TXT_BodyCount.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyCount.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyCount.Location = New System.Drawing.Point(4, 229)
        Me.TXT_BodyCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_BodyCount.Name = "TXT_BodyCount"
        Me.TXT_BodyCount.Size = New System.Drawing.Size(181, 15)
        Me.TXT_BodyCount.TabIndex = 1760
        Me.TXT_BodyCount.Text = "PLANET COUNT"
        Me.TXT_BodyCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarCount
        '
        Me.TXT_StarCount.BackColor = System.Drawing.Color.Black
        Me.TXT_StarCount.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarCount.Location = New System.Drawing.Point(4, 209)
        Me.TXT_StarCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarCount.Name = "TXT_StarCount"
        Me.TXT_StarCount.Size = New System.Drawing.Size(181, 15)
        Me.TXT_StarCount.TabIndex = 1758
        Me.TXT_StarCount.Text = "STAR COUNT"
        Me.TXT_StarCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_NoteStar
        '
        Me.TB_NoteStar.BackColor = System.Drawing.Color.Black
        Me.TB_NoteStar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_NoteStar.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_NoteStar.ForeColor = System.Drawing.Color.White
        Me.TB_NoteStar.Location = New System.Drawing.Point(0, 20)
        Me.TB_NoteStar.Multiline = True
        Me.TB_NoteStar.Name = "TB_NoteStar"
        Me.TB_NoteStar.Size = New System.Drawing.Size(379, 252)
        Me.TB_NoteStar.TabIndex = 1757
        Me.TB_NoteStar.TabStop = False
        '
        'TXT_StarClass
        '
        Me.TXT_StarClass.BackColor = System.Drawing.Color.Black
        Me.TXT_StarClass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarClass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarClass.Location = New System.Drawing.Point(4, 29)
        Me.TXT_StarClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarClass.Name = "TXT_StarClass"
        Me.TXT_StarClass.Size = New System.Drawing.Size(181, 15)
        Me.TXT_StarClass.TabIndex = 1636
        Me.TXT_StarClass.Text = "STAR CLASS"
        Me.TXT_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarLastVisit
        '
        Me.TXT_StarLastVisit.BackColor = System.Drawing.Color.Black
        Me.TXT_StarLastVisit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarLastVisit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarLastVisit.Location = New System.Drawing.Point(4, 119)
        Me.TXT_StarLastVisit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarLastVisit.Name = "TXT_StarLastVisit"
        Me.TXT_StarLastVisit.Size = New System.Drawing.Size(181, 15)
        Me.TXT_StarLastVisit.TabIndex = 1644
        Me.TXT_StarLastVisit.Text = "LAST VISIT"
        Me.TXT_StarLastVisit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarSOK
        '
        Me.TXT_StarSOK.BackColor = System.Drawing.Color.Black
        Me.TXT_StarSOK.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarSOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarSOK.Location = New System.Drawing.Point(4, 74)
        Me.TXT_StarSOK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarSOK.Name = "TXT_StarSOK"
        Me.TXT_StarSOK.Size = New System.Drawing.Size(181, 15)
        Me.TXT_StarSOK.TabIndex = 1638
        Me.TXT_StarSOK.Text = "EXPORATION STATUS"
        Me.TXT_StarSOK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarVisits
        '
        Me.TXT_StarVisits.BackColor = System.Drawing.Color.Black
        Me.TXT_StarVisits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarVisits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarVisits.Location = New System.Drawing.Point(4, 99)
        Me.TXT_StarVisits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarVisits.Name = "TXT_StarVisits"
        Me.TXT_StarVisits.Size = New System.Drawing.Size(181, 15)
        Me.TXT_StarVisits.TabIndex = 1639
        Me.TXT_StarVisits.Text = "VISITS"
        Me.TXT_StarVisits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarZ
        '
        Me.TXT_StarZ.BackColor = System.Drawing.Color.Black
        Me.TXT_StarZ.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarZ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarZ.Location = New System.Drawing.Point(4, 184)
        Me.TXT_StarZ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarZ.Name = "TXT_StarZ"
        Me.TXT_StarZ.Size = New System.Drawing.Size(181, 15)
        Me.TXT_StarZ.TabIndex = 1637
        Me.TXT_StarZ.Text = "Z-COORDINATE"
        Me.TXT_StarZ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarX
        '
        Me.TXT_StarX.BackColor = System.Drawing.Color.Black
        Me.TXT_StarX.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarX.Location = New System.Drawing.Point(4, 144)
        Me.TXT_StarX.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarX.Name = "TXT_StarX"
        Me.TXT_StarX.Size = New System.Drawing.Size(181, 15)
        Me.TXT_StarX.TabIndex = 1636
        Me.TXT_StarX.Text = "X-COORDINATE"
        Me.TXT_StarX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_StarClass
        '
        Me.Value_StarClass.BackColor = System.Drawing.Color.Black
        Me.Value_StarClass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarClass.ForeColor = System.Drawing.Color.White
        Me.Value_StarClass.Location = New System.Drawing.Point(200, 29)
        Me.Value_StarClass.Name = "Value_StarClass"
        Me.Value_StarClass.Size = New System.Drawing.Size(174, 15)
        Me.Value_StarClass.TabIndex = 1762
        Me.Value_StarClass.Text = "UNKNOWN STAR CLASS"
        Me.Value_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StarSOK
        '
        Me.Value_StarSOK.BackColor = System.Drawing.Color.Black
        Me.Value_StarSOK.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarSOK.ForeColor = System.Drawing.Color.Yellow
        Me.Value_StarSOK.Location = New System.Drawing.Point(200, 74)
        Me.Value_StarSOK.Name = "Value_StarSOK"
        Me.Value_StarSOK.Size = New System.Drawing.Size(174, 15)
        Me.Value_StarSOK.TabIndex = 1764
        Me.Value_StarSOK.Text = "VISITED"
        Me.Value_StarSOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StarScoop
        '
        Me.Value_StarScoop.BackColor = System.Drawing.Color.Black
        Me.Value_StarScoop.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarScoop.ForeColor = System.Drawing.Color.Gray
        Me.Value_StarScoop.Location = New System.Drawing.Point(282, 49)
        Me.Value_StarScoop.Name = "Value_StarScoop"
        Me.Value_StarScoop.Size = New System.Drawing.Size(92, 15)
        Me.Value_StarScoop.TabIndex = 1767
        Me.Value_StarScoop.Text = "YES"
        Me.Value_StarScoop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StarX
        '
        Me.Value_StarX.BackColor = System.Drawing.Color.Black
        Me.Value_StarX.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarX.ForeColor = System.Drawing.Color.PowderBlue
        Me.Value_StarX.Location = New System.Drawing.Point(200, 144)
        Me.Value_StarX.Name = "Value_StarX"
        Me.Value_StarX.Size = New System.Drawing.Size(174, 15)
        Me.Value_StarX.TabIndex = 1768
        Me.Value_StarX.Text = "8888,8888"
        Me.Value_StarX.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StarY
        '
        Me.Value_StarY.BackColor = System.Drawing.Color.Black
        Me.Value_StarY.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarY.ForeColor = System.Drawing.Color.PowderBlue
        Me.Value_StarY.Location = New System.Drawing.Point(200, 164)
        Me.Value_StarY.Name = "Value_StarY"
        Me.Value_StarY.Size = New System.Drawing.Size(174, 15)
        Me.Value_StarY.TabIndex = 1769
        Me.Value_StarY.Text = "8888,8888"
        Me.Value_StarY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StarZ
        '
        Me.Value_StarZ.BackColor = System.Drawing.Color.Black
        Me.Value_StarZ.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarZ.ForeColor = System.Drawing.Color.PowderBlue
        Me.Value_StarZ.Location = New System.Drawing.Point(200, 184)
        Me.Value_StarZ.Name = "Value_StarZ"
        Me.Value_StarZ.Size = New System.Drawing.Size(174, 15)
        Me.Value_StarZ.TabIndex = 1770
        Me.Value_StarZ.Text = "8888,8888"
        Me.Value_StarZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StarVisits
        '
        Me.Value_StarVisits.BackColor = System.Drawing.Color.Black
        Me.Value_StarVisits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarVisits.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.Value_StarVisits.Location = New System.Drawing.Point(200, 99)
        Me.Value_StarVisits.Name = "Value_StarVisits"
        Me.Value_StarVisits.Size = New System.Drawing.Size(174, 15)
        Me.Value_StarVisits.TabIndex = 1771
        Me.Value_StarVisits.Text = "XX VISITS"
        Me.Value_StarVisits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StarCount
        '
        Me.Value_StarCount.BackColor = System.Drawing.Color.Black
        Me.Value_StarCount.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarCount.ForeColor = System.Drawing.Color.White
        Me.Value_StarCount.Location = New System.Drawing.Point(200, 209)
        Me.Value_StarCount.Name = "Value_StarCount"
        Me.Value_StarCount.Size = New System.Drawing.Size(174, 15)
        Me.Value_StarCount.TabIndex = 1772
        Me.Value_StarCount.Text = "XX STARS"
        Me.Value_StarCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_BodyCount
        '
        Me.Value_BodyCount.BackColor = System.Drawing.Color.Black
        Me.Value_BodyCount.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyCount.ForeColor = System.Drawing.Color.White
        Me.Value_BodyCount.Location = New System.Drawing.Point(200, 229)
        Me.Value_BodyCount.Name = "Value_BodyCount"
        Me.Value_BodyCount.Size = New System.Drawing.Size(174, 15)
        Me.Value_BodyCount.TabIndex = 1773
        Me.Value_BodyCount.Text = "XX BODIES"
        Me.Value_BodyCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StarLastVisit
        '
        Me.Value_StarLastVisit.BackColor = System.Drawing.Color.Black
        Me.Value_StarLastVisit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarLastVisit.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.Value_StarLastVisit.Location = New System.Drawing.Point(200, 119)
        Me.Value_StarLastVisit.Name = "Value_StarLastVisit"
        Me.Value_StarLastVisit.Size = New System.Drawing.Size(174, 15)
        Me.Value_StarLastVisit.TabIndex = 1774
        Me.Value_StarLastVisit.Text = "LAST VISIT AT 22.22.2222"
        Me.Value_StarLastVisit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_StarScoop
        '
        Me.TXT_StarScoop.BackColor = System.Drawing.Color.Black
        Me.TXT_StarScoop.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarScoop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarScoop.Location = New System.Drawing.Point(4, 49)
        Me.TXT_StarScoop.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarScoop.Name = "TXT_StarScoop"
        Me.TXT_StarScoop.Size = New System.Drawing.Size(235, 15)
        Me.TXT_StarScoop.TabIndex = 1775
        Me.TXT_StarScoop.Text = "SCOOPABLE"
        Me.TXT_StarScoop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_StarDetails
        '
        Me.FRM_StarDetails.Controls.Add(Me.TXT_StarDetails)
        Me.FRM_StarDetails.Controls.Add(Me.TXT_StarScoop)
        Me.FRM_StarDetails.Controls.Add(Me.TXT_StarClass)
        Me.FRM_StarDetails.Controls.Add(Me.Value_StarClass)
        Me.FRM_StarDetails.Controls.Add(Me.TXT_StarX)
        Me.FRM_StarDetails.Controls.Add(Me.TXT_StarZ)
        Me.FRM_StarDetails.Controls.Add(Me.Value_StarSOK)
        Me.FRM_StarDetails.Controls.Add(Me.TXT_StarVisits)
        Me.FRM_StarDetails.Controls.Add(Me.TXT_StarSOK)
        Me.FRM_StarDetails.Controls.Add(Me.TXT_StarLastVisit)
        Me.FRM_StarDetails.Controls.Add(Me.Value_StarScoop)
        Me.FRM_StarDetails.Controls.Add(Me.TXT_StarCount)
        Me.FRM_StarDetails.Controls.Add(Me.Value_StarX)
        Me.FRM_StarDetails.Controls.Add(Me.TXT_BodyCount)
        Me.FRM_StarDetails.Controls.Add(Me.Value_StarY)
        Me.FRM_StarDetails.Controls.Add(Me.TXT_StarY)
        Me.FRM_StarDetails.Controls.Add(Me.Value_StarZ)
        Me.FRM_StarDetails.Controls.Add(Me.Value_StarLastVisit)
        Me.FRM_StarDetails.Controls.Add(Me.Value_StarVisits)
        Me.FRM_StarDetails.Controls.Add(Me.Value_BodyCount)
        Me.FRM_StarDetails.Controls.Add(Me.Value_StarCount)
        Me.FRM_StarDetails.Location = New System.Drawing.Point(3, 3)
        Me.FRM_StarDetails.Name = "FRM_StarDetails"
        Me.FRM_StarDetails.Size = New System.Drawing.Size(379, 252)
        Me.FRM_StarDetails.TabIndex = 1758
        '
        'TXT_StarDetails
        '
        Me.TXT_StarDetails.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarDetails.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarDetails.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarDetails.Location = New System.Drawing.Point(0, 0)
        Me.TXT_StarDetails.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarDetails.Name = "TXT_StarDetails"
        Me.TXT_StarDetails.Size = New System.Drawing.Size(379, 20)
        Me.TXT_StarDetails.TabIndex = 1776
        Me.TXT_StarDetails.Text = "STAR SYSTEM DETAILS"
        Me.TXT_StarDetails.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Notes
        '
        Me.FRM_Notes.Controls.Add(Me.BTN_Save)
        Me.FRM_Notes.Controls.Add(Me.TXT_Notes)
        Me.FRM_Notes.Controls.Add(Me.TB_NoteStar)
        Me.FRM_Notes.Location = New System.Drawing.Point(3, 3)
        Me.FRM_Notes.Name = "FRM_Notes"
        Me.FRM_Notes.Size = New System.Drawing.Size(379, 294)
        Me.FRM_Notes.TabIndex = 1759
        '
        'BTN_Save
        '
        Me.BTN_Save.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Save.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Save.ForeColor = System.Drawing.Color.Black
        Me.BTN_Save.Location = New System.Drawing.Point(0, 274)
        Me.BTN_Save.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BTN_Save.Name = "BTN_Save"
        Me.BTN_Save.Size = New System.Drawing.Size(379, 16)
        Me.BTN_Save.TabIndex = 1831
        Me.BTN_Save.Text = "SAVE CHANGES"
        Me.BTN_Save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Notes
        '
        Me.TXT_Notes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Notes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Notes.ForeColor = System.Drawing.Color.Black
        Me.TXT_Notes.Location = New System.Drawing.Point(0, 0)
        Me.TXT_Notes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Notes.Name = "TXT_Notes"
        Me.TXT_Notes.Size = New System.Drawing.Size(379, 20)
        Me.TXT_Notes.TabIndex = 1776
        Me.TXT_Notes.Text = "STAR SYSTEM NOTES"
        Me.TXT_Notes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_StarSummary
        '
        Me.FRM_StarSummary.Controls.Add(Me.Value_Population)
        Me.FRM_StarSummary.Controls.Add(Me.TXT_Population)
        Me.FRM_StarSummary.Controls.Add(Me.TXT_StarSummary)
        Me.FRM_StarSummary.Controls.Add(Me.Value_RegLocs)
        Me.FRM_StarSummary.Controls.Add(Me.Value_SystemAllegiance)
        Me.FRM_StarSummary.Controls.Add(Me.Value_URegs)
        Me.FRM_StarSummary.Controls.Add(Me.Value_SystemSecurity)
        Me.FRM_StarSummary.Controls.Add(Me.Value_SystemEconomy)
        Me.FRM_StarSummary.Controls.Add(Me.Value_RegSpace)
        Me.FRM_StarSummary.Controls.Add(Me.TXT_SystemGovernment)
        Me.FRM_StarSummary.Controls.Add(Me.Value_RegPlanet)
        Me.FRM_StarSummary.Controls.Add(Me.Value_SystemGovernment)
        Me.FRM_StarSummary.Controls.Add(Me.TXT_SystemAllegiance)
        Me.FRM_StarSummary.Controls.Add(Me.Value_SystemFaction)
        Me.FRM_StarSummary.Controls.Add(Me.TXT_SystemEconomy)
        Me.FRM_StarSummary.Controls.Add(Me.TXT_RegPlanet)
        Me.FRM_StarSummary.Controls.Add(Me.TXT_SystemFaction)
        Me.FRM_StarSummary.Controls.Add(Me.Value_SystemFactionState)
        Me.FRM_StarSummary.Controls.Add(Me.TXT_SystemSecurity)
        Me.FRM_StarSummary.Controls.Add(Me.TXT_SystemFactionState)
        Me.FRM_StarSummary.Controls.Add(Me.TXT_URegs)
        Me.FRM_StarSummary.Controls.Add(Me.TXT_RegLocs)
        Me.FRM_StarSummary.Controls.Add(Me.TXT_RegSpace)
        Me.FRM_StarSummary.Location = New System.Drawing.Point(3, 3)
        Me.FRM_StarSummary.Name = "FRM_StarSummary"
        Me.FRM_StarSummary.Size = New System.Drawing.Size(379, 264)
        Me.FRM_StarSummary.TabIndex = 1760
        '
        'Value_Population
        '
        Me.Value_Population.AutoEllipsis = True
        Me.Value_Population.BackColor = System.Drawing.Color.Black
        Me.Value_Population.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Population.ForeColor = System.Drawing.Color.White
        Me.Value_Population.Location = New System.Drawing.Point(221, 89)
        Me.Value_Population.Name = "Value_Population"
        Me.Value_Population.Size = New System.Drawing.Size(155, 15)
        Me.Value_Population.TabIndex = 1778
        Me.Value_Population.Text = "SYSTEM POPULATION"
        Me.Value_Population.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Population
        '
        Me.TXT_Population.BackColor = System.Drawing.Color.Black
        Me.TXT_Population.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Population.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Population.Location = New System.Drawing.Point(4, 89)
        Me.TXT_Population.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Population.Name = "TXT_Population"
        Me.TXT_Population.Size = New System.Drawing.Size(210, 15)
        Me.TXT_Population.TabIndex = 1777
        Me.TXT_Population.Text = "POPULATION"
        Me.TXT_Population.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarSummary
        '
        Me.TXT_StarSummary.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarSummary.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarSummary.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarSummary.Location = New System.Drawing.Point(0, 0)
        Me.TXT_StarSummary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarSummary.Name = "TXT_StarSummary"
        Me.TXT_StarSummary.Size = New System.Drawing.Size(379, 20)
        Me.TXT_StarSummary.TabIndex = 1776
        Me.TXT_StarSummary.Text = "STAR SYSTEM SUMMARY"
        Me.TXT_StarSummary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_RegLocs
        '
        Me.Value_RegLocs.AutoEllipsis = True
        Me.Value_RegLocs.BackColor = System.Drawing.Color.Black
        Me.Value_RegLocs.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_RegLocs.ForeColor = System.Drawing.Color.White
        Me.Value_RegLocs.Location = New System.Drawing.Point(285, 244)
        Me.Value_RegLocs.Name = "Value_RegLocs"
        Me.Value_RegLocs.Size = New System.Drawing.Size(91, 15)
        Me.Value_RegLocs.TabIndex = 1721
        Me.Value_RegLocs.Text = "888"
        Me.Value_RegLocs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_SystemAllegiance
        '
        Me.Value_SystemAllegiance.AutoEllipsis = True
        Me.Value_SystemAllegiance.BackColor = System.Drawing.Color.Black
        Me.Value_SystemAllegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemAllegiance.ForeColor = System.Drawing.Color.White
        Me.Value_SystemAllegiance.Location = New System.Drawing.Point(221, 29)
        Me.Value_SystemAllegiance.Name = "Value_SystemAllegiance"
        Me.Value_SystemAllegiance.Size = New System.Drawing.Size(155, 15)
        Me.Value_SystemAllegiance.TabIndex = 1717
        Me.Value_SystemAllegiance.Text = "EMPIRE ALLEGIANCE"
        Me.Value_SystemAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_URegs
        '
        Me.Value_URegs.AutoEllipsis = True
        Me.Value_URegs.BackColor = System.Drawing.Color.Black
        Me.Value_URegs.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_URegs.ForeColor = System.Drawing.Color.White
        Me.Value_URegs.Location = New System.Drawing.Point(285, 224)
        Me.Value_URegs.Name = "Value_URegs"
        Me.Value_URegs.Size = New System.Drawing.Size(91, 15)
        Me.Value_URegs.TabIndex = 1722
        Me.Value_URegs.Text = "888"
        Me.Value_URegs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_SystemSecurity
        '
        Me.Value_SystemSecurity.AutoEllipsis = True
        Me.Value_SystemSecurity.BackColor = System.Drawing.Color.Black
        Me.Value_SystemSecurity.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemSecurity.ForeColor = System.Drawing.Color.White
        Me.Value_SystemSecurity.Location = New System.Drawing.Point(221, 114)
        Me.Value_SystemSecurity.Name = "Value_SystemSecurity"
        Me.Value_SystemSecurity.Size = New System.Drawing.Size(155, 15)
        Me.Value_SystemSecurity.TabIndex = 1718
        Me.Value_SystemSecurity.Text = "SYSTEM SECURITY"
        Me.Value_SystemSecurity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_SystemEconomy
        '
        Me.Value_SystemEconomy.AutoEllipsis = True
        Me.Value_SystemEconomy.BackColor = System.Drawing.Color.Black
        Me.Value_SystemEconomy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemEconomy.ForeColor = System.Drawing.Color.White
        Me.Value_SystemEconomy.Location = New System.Drawing.Point(221, 69)
        Me.Value_SystemEconomy.Name = "Value_SystemEconomy"
        Me.Value_SystemEconomy.Size = New System.Drawing.Size(155, 15)
        Me.Value_SystemEconomy.TabIndex = 1724
        Me.Value_SystemEconomy.Text = "SYSTEM ECONOMY"
        Me.Value_SystemEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_RegSpace
        '
        Me.Value_RegSpace.AutoEllipsis = True
        Me.Value_RegSpace.BackColor = System.Drawing.Color.Black
        Me.Value_RegSpace.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_RegSpace.ForeColor = System.Drawing.Color.White
        Me.Value_RegSpace.Location = New System.Drawing.Point(285, 184)
        Me.Value_RegSpace.Name = "Value_RegSpace"
        Me.Value_RegSpace.Size = New System.Drawing.Size(91, 15)
        Me.Value_RegSpace.TabIndex = 1725
        Me.Value_RegSpace.Text = "888"
        Me.Value_RegSpace.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SystemGovernment
        '
        Me.TXT_SystemGovernment.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemGovernment.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemGovernment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemGovernment.Location = New System.Drawing.Point(4, 49)
        Me.TXT_SystemGovernment.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemGovernment.Name = "TXT_SystemGovernment"
        Me.TXT_SystemGovernment.Size = New System.Drawing.Size(210, 15)
        Me.TXT_SystemGovernment.TabIndex = 1775
        Me.TXT_SystemGovernment.Text = "GOVERNMENT"
        Me.TXT_SystemGovernment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_RegPlanet
        '
        Me.Value_RegPlanet.AutoEllipsis = True
        Me.Value_RegPlanet.BackColor = System.Drawing.Color.Black
        Me.Value_RegPlanet.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_RegPlanet.ForeColor = System.Drawing.Color.White
        Me.Value_RegPlanet.Location = New System.Drawing.Point(285, 204)
        Me.Value_RegPlanet.Name = "Value_RegPlanet"
        Me.Value_RegPlanet.Size = New System.Drawing.Size(91, 15)
        Me.Value_RegPlanet.TabIndex = 1726
        Me.Value_RegPlanet.Text = "888"
        Me.Value_RegPlanet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_SystemGovernment
        '
        Me.Value_SystemGovernment.AutoEllipsis = True
        Me.Value_SystemGovernment.BackColor = System.Drawing.Color.Black
        Me.Value_SystemGovernment.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemGovernment.ForeColor = System.Drawing.Color.White
        Me.Value_SystemGovernment.Location = New System.Drawing.Point(221, 49)
        Me.Value_SystemGovernment.Name = "Value_SystemGovernment"
        Me.Value_SystemGovernment.Size = New System.Drawing.Size(155, 15)
        Me.Value_SystemGovernment.TabIndex = 1719
        Me.Value_SystemGovernment.Text = "SYSTEM GOVERNMENT"
        Me.Value_SystemGovernment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SystemAllegiance
        '
        Me.TXT_SystemAllegiance.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemAllegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemAllegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemAllegiance.Location = New System.Drawing.Point(4, 29)
        Me.TXT_SystemAllegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemAllegiance.Name = "TXT_SystemAllegiance"
        Me.TXT_SystemAllegiance.Size = New System.Drawing.Size(210, 15)
        Me.TXT_SystemAllegiance.TabIndex = 1636
        Me.TXT_SystemAllegiance.Text = "ALLEGIANCE"
        Me.TXT_SystemAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SystemFaction
        '
        Me.Value_SystemFaction.AutoEllipsis = True
        Me.Value_SystemFaction.BackColor = System.Drawing.Color.Black
        Me.Value_SystemFaction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemFaction.ForeColor = System.Drawing.Color.White
        Me.Value_SystemFaction.Location = New System.Drawing.Point(170, 139)
        Me.Value_SystemFaction.Name = "Value_SystemFaction"
        Me.Value_SystemFaction.Size = New System.Drawing.Size(206, 15)
        Me.Value_SystemFaction.TabIndex = 1720
        Me.Value_SystemFaction.Text = "FACTION NAME"
        Me.Value_SystemFaction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SystemEconomy
        '
        Me.TXT_SystemEconomy.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemEconomy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemEconomy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemEconomy.Location = New System.Drawing.Point(4, 69)
        Me.TXT_SystemEconomy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemEconomy.Name = "TXT_SystemEconomy"
        Me.TXT_SystemEconomy.Size = New System.Drawing.Size(210, 15)
        Me.TXT_SystemEconomy.TabIndex = 1636
        Me.TXT_SystemEconomy.Text = "SYSTEM ECONOMY"
        Me.TXT_SystemEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_RegPlanet
        '
        Me.TXT_RegPlanet.BackColor = System.Drawing.Color.Black
        Me.TXT_RegPlanet.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RegPlanet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_RegPlanet.Location = New System.Drawing.Point(4, 204)
        Me.TXT_RegPlanet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_RegPlanet.Name = "TXT_RegPlanet"
        Me.TXT_RegPlanet.Size = New System.Drawing.Size(274, 15)
        Me.TXT_RegPlanet.TabIndex = 1637
        Me.TXT_RegPlanet.Text = "INSTALLATIONS PLANETARY"
        Me.TXT_RegPlanet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SystemFaction
        '
        Me.TXT_SystemFaction.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemFaction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemFaction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemFaction.Location = New System.Drawing.Point(4, 139)
        Me.TXT_SystemFaction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemFaction.Name = "TXT_SystemFaction"
        Me.TXT_SystemFaction.Size = New System.Drawing.Size(170, 15)
        Me.TXT_SystemFaction.TabIndex = 1639
        Me.TXT_SystemFaction.Text = "CONTROLLING FACTION"
        Me.TXT_SystemFaction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SystemFactionState
        '
        Me.Value_SystemFactionState.AutoEllipsis = True
        Me.Value_SystemFactionState.BackColor = System.Drawing.Color.Black
        Me.Value_SystemFactionState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemFactionState.ForeColor = System.Drawing.Color.White
        Me.Value_SystemFactionState.Location = New System.Drawing.Point(221, 159)
        Me.Value_SystemFactionState.Name = "Value_SystemFactionState"
        Me.Value_SystemFactionState.Size = New System.Drawing.Size(155, 15)
        Me.Value_SystemFactionState.TabIndex = 1723
        Me.Value_SystemFactionState.Text = "FACTION STATE"
        Me.Value_SystemFactionState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SystemSecurity
        '
        Me.TXT_SystemSecurity.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemSecurity.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemSecurity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemSecurity.Location = New System.Drawing.Point(4, 114)
        Me.TXT_SystemSecurity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemSecurity.Name = "TXT_SystemSecurity"
        Me.TXT_SystemSecurity.Size = New System.Drawing.Size(210, 15)
        Me.TXT_SystemSecurity.TabIndex = 1638
        Me.TXT_SystemSecurity.Text = "SECURITY LEVEL"
        Me.TXT_SystemSecurity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SystemFactionState
        '
        Me.TXT_SystemFactionState.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemFactionState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemFactionState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemFactionState.Location = New System.Drawing.Point(4, 159)
        Me.TXT_SystemFactionState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemFactionState.Name = "TXT_SystemFactionState"
        Me.TXT_SystemFactionState.Size = New System.Drawing.Size(210, 15)
        Me.TXT_SystemFactionState.TabIndex = 1644
        Me.TXT_SystemFactionState.Text = "FACTION STATE"
        Me.TXT_SystemFactionState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_URegs
        '
        Me.TXT_URegs.BackColor = System.Drawing.Color.Black
        Me.TXT_URegs.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_URegs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_URegs.Location = New System.Drawing.Point(4, 224)
        Me.TXT_URegs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_URegs.Name = "TXT_URegs"
        Me.TXT_URegs.Size = New System.Drawing.Size(274, 15)
        Me.TXT_URegs.TabIndex = 1758
        Me.TXT_URegs.Text = "INSTALLATIONS UNREGISTERED"
        Me.TXT_URegs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_RegLocs
        '
        Me.TXT_RegLocs.BackColor = System.Drawing.Color.Black
        Me.TXT_RegLocs.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RegLocs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_RegLocs.Location = New System.Drawing.Point(4, 244)
        Me.TXT_RegLocs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_RegLocs.Name = "TXT_RegLocs"
        Me.TXT_RegLocs.Size = New System.Drawing.Size(274, 15)
        Me.TXT_RegLocs.TabIndex = 1760
        Me.TXT_RegLocs.Text = "LOCATIONS REGISTERED"
        Me.TXT_RegLocs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_RegSpace
        '
        Me.TXT_RegSpace.BackColor = System.Drawing.Color.Black
        Me.TXT_RegSpace.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RegSpace.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_RegSpace.Location = New System.Drawing.Point(4, 184)
        Me.TXT_RegSpace.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_RegSpace.Name = "TXT_RegSpace"
        Me.TXT_RegSpace.Size = New System.Drawing.Size(274, 15)
        Me.TXT_RegSpace.TabIndex = 1637
        Me.TXT_RegSpace.Text = "INSTALLATIONS SPACE-BASED"
        Me.TXT_RegSpace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_Planet
        '
        Me.FRM_Planet.Controls.Add(Me.Value_GeoSignals)
        Me.FRM_Planet.Controls.Add(Me.Value_BioSignals)
        Me.FRM_Planet.Controls.Add(Me.TXT_GeoSignals)
        Me.FRM_Planet.Controls.Add(Me.TXT_BioSignals)
        Me.FRM_Planet.Controls.Add(Me.Value_PlanetType)
        Me.FRM_Planet.Controls.Add(Me.TXT_PlanetType)
        Me.FRM_Planet.Controls.Add(Me.TXT_PlanetName)
        Me.FRM_Planet.Controls.Add(Me.Value_Volcanism)
        Me.FRM_Planet.Controls.Add(Me.Value_PlanetDistance)
        Me.FRM_Planet.Controls.Add(Me.Value_Temperature)
        Me.FRM_Planet.Controls.Add(Me.Value_Gravity)
        Me.FRM_Planet.Controls.Add(Me.Value_EarthMasses)
        Me.FRM_Planet.Controls.Add(Me.Value_Atmosphere)
        Me.FRM_Planet.Controls.Add(Me.TXT_Diameter)
        Me.FRM_Planet.Controls.Add(Me.Value_Pressure)
        Me.FRM_Planet.Controls.Add(Me.Value_Diameter)
        Me.FRM_Planet.Controls.Add(Me.TXT_PlanetDistance)
        Me.FRM_Planet.Controls.Add(Me.Value_Landable)
        Me.FRM_Planet.Controls.Add(Me.TXT_EarthMasses)
        Me.FRM_Planet.Controls.Add(Me.TXT_Pressure)
        Me.FRM_Planet.Controls.Add(Me.TXT_Landable)
        Me.FRM_Planet.Controls.Add(Me.Value_TerraformState)
        Me.FRM_Planet.Controls.Add(Me.TXT_Gravity)
        Me.FRM_Planet.Controls.Add(Me.TXT_TerrafromState)
        Me.FRM_Planet.Controls.Add(Me.TXT_Temperature)
        Me.FRM_Planet.Controls.Add(Me.TXT_Volcanism)
        Me.FRM_Planet.Controls.Add(Me.TXT_Atmosphere)
        Me.FRM_Planet.Location = New System.Drawing.Point(3, 3)
        Me.FRM_Planet.Name = "FRM_Planet"
        Me.FRM_Planet.Size = New System.Drawing.Size(379, 305)
        Me.FRM_Planet.TabIndex = 1761
        '
        'Value_PlanetType
        '
        Me.Value_PlanetType.AutoEllipsis = True
        Me.Value_PlanetType.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetType.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetType.Location = New System.Drawing.Point(150, 29)
        Me.Value_PlanetType.Name = "Value_PlanetType"
        Me.Value_PlanetType.Size = New System.Drawing.Size(226, 15)
        Me.Value_PlanetType.TabIndex = 1778
        Me.Value_PlanetType.Text = "High metal content body"
        Me.Value_PlanetType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetType
        '
        Me.TXT_PlanetType.BackColor = System.Drawing.Color.Black
        Me.TXT_PlanetType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetType.Location = New System.Drawing.Point(4, 29)
        Me.TXT_PlanetType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetType.Name = "TXT_PlanetType"
        Me.TXT_PlanetType.Size = New System.Drawing.Size(133, 15)
        Me.TXT_PlanetType.TabIndex = 1777
        Me.TXT_PlanetType.Text = "PLANET TYPE"
        Me.TXT_PlanetType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_PlanetName
        '
        Me.TXT_PlanetName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetName.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetName.Location = New System.Drawing.Point(0, 0)
        Me.TXT_PlanetName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetName.Name = "TXT_PlanetName"
        Me.TXT_PlanetName.Size = New System.Drawing.Size(379, 20)
        Me.TXT_PlanetName.TabIndex = 1776
        Me.TXT_PlanetName.Text = "PLANET NAME"
        Me.TXT_PlanetName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Volcanism
        '
        Me.Value_Volcanism.AutoEllipsis = True
        Me.Value_Volcanism.BackColor = System.Drawing.Color.Black
        Me.Value_Volcanism.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Volcanism.ForeColor = System.Drawing.Color.White
        Me.Value_Volcanism.Location = New System.Drawing.Point(147, 244)
        Me.Value_Volcanism.Name = "Value_Volcanism"
        Me.Value_Volcanism.Size = New System.Drawing.Size(229, 15)
        Me.Value_Volcanism.TabIndex = 1721
        Me.Value_Volcanism.Text = "Silicate Vapour Geysers"
        Me.Value_Volcanism.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_PlanetDistance
        '
        Me.Value_PlanetDistance.AutoEllipsis = True
        Me.Value_PlanetDistance.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetDistance.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetDistance.Location = New System.Drawing.Point(221, 49)
        Me.Value_PlanetDistance.Name = "Value_PlanetDistance"
        Me.Value_PlanetDistance.Size = New System.Drawing.Size(155, 15)
        Me.Value_PlanetDistance.TabIndex = 1717
        Me.Value_PlanetDistance.Text = "88.888 LS"
        Me.Value_PlanetDistance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Temperature
        '
        Me.Value_Temperature.AutoEllipsis = True
        Me.Value_Temperature.BackColor = System.Drawing.Color.Black
        Me.Value_Temperature.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Temperature.ForeColor = System.Drawing.Color.White
        Me.Value_Temperature.Location = New System.Drawing.Point(221, 224)
        Me.Value_Temperature.Name = "Value_Temperature"
        Me.Value_Temperature.Size = New System.Drawing.Size(155, 15)
        Me.Value_Temperature.TabIndex = 1722
        Me.Value_Temperature.Text = "888 °K"
        Me.Value_Temperature.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Gravity
        '
        Me.Value_Gravity.AutoEllipsis = True
        Me.Value_Gravity.BackColor = System.Drawing.Color.Black
        Me.Value_Gravity.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Gravity.ForeColor = System.Drawing.Color.White
        Me.Value_Gravity.Location = New System.Drawing.Point(221, 114)
        Me.Value_Gravity.Name = "Value_Gravity"
        Me.Value_Gravity.Size = New System.Drawing.Size(155, 15)
        Me.Value_Gravity.TabIndex = 1718
        Me.Value_Gravity.Text = "8.88"
        Me.Value_Gravity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_EarthMasses
        '
        Me.Value_EarthMasses.AutoEllipsis = True
        Me.Value_EarthMasses.BackColor = System.Drawing.Color.Black
        Me.Value_EarthMasses.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EarthMasses.ForeColor = System.Drawing.Color.White
        Me.Value_EarthMasses.Location = New System.Drawing.Point(221, 94)
        Me.Value_EarthMasses.Name = "Value_EarthMasses"
        Me.Value_EarthMasses.Size = New System.Drawing.Size(155, 15)
        Me.Value_EarthMasses.TabIndex = 1724
        Me.Value_EarthMasses.Text = "88.888"
        Me.Value_EarthMasses.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Atmosphere
        '
        Me.Value_Atmosphere.AutoEllipsis = True
        Me.Value_Atmosphere.BackColor = System.Drawing.Color.Black
        Me.Value_Atmosphere.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Atmosphere.ForeColor = System.Drawing.Color.White
        Me.Value_Atmosphere.Location = New System.Drawing.Point(144, 184)
        Me.Value_Atmosphere.Name = "Value_Atmosphere"
        Me.Value_Atmosphere.Size = New System.Drawing.Size(232, 15)
        Me.Value_Atmosphere.TabIndex = 1725
        Me.Value_Atmosphere.Text = "Suitable for water-based life"
        Me.Value_Atmosphere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Diameter
        '
        Me.TXT_Diameter.BackColor = System.Drawing.Color.Black
        Me.TXT_Diameter.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Diameter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Diameter.Location = New System.Drawing.Point(4, 74)
        Me.TXT_Diameter.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Diameter.Name = "TXT_Diameter"
        Me.TXT_Diameter.Size = New System.Drawing.Size(210, 15)
        Me.TXT_Diameter.TabIndex = 1775
        Me.TXT_Diameter.Text = "DIAMETER"
        Me.TXT_Diameter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Pressure
        '
        Me.Value_Pressure.AutoEllipsis = True
        Me.Value_Pressure.BackColor = System.Drawing.Color.Black
        Me.Value_Pressure.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Pressure.ForeColor = System.Drawing.Color.White
        Me.Value_Pressure.Location = New System.Drawing.Point(221, 204)
        Me.Value_Pressure.Name = "Value_Pressure"
        Me.Value_Pressure.Size = New System.Drawing.Size(155, 15)
        Me.Value_Pressure.TabIndex = 1726
        Me.Value_Pressure.Text = "88.888 ATMOS"
        Me.Value_Pressure.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Diameter
        '
        Me.Value_Diameter.AutoEllipsis = True
        Me.Value_Diameter.BackColor = System.Drawing.Color.Black
        Me.Value_Diameter.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Diameter.ForeColor = System.Drawing.Color.White
        Me.Value_Diameter.Location = New System.Drawing.Point(221, 74)
        Me.Value_Diameter.Name = "Value_Diameter"
        Me.Value_Diameter.Size = New System.Drawing.Size(155, 15)
        Me.Value_Diameter.TabIndex = 1719
        Me.Value_Diameter.Text = "888.888 KM"
        Me.Value_Diameter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetDistance
        '
        Me.TXT_PlanetDistance.BackColor = System.Drawing.Color.Black
        Me.TXT_PlanetDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetDistance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetDistance.Location = New System.Drawing.Point(4, 49)
        Me.TXT_PlanetDistance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetDistance.Name = "TXT_PlanetDistance"
        Me.TXT_PlanetDistance.Size = New System.Drawing.Size(210, 15)
        Me.TXT_PlanetDistance.TabIndex = 1636
        Me.TXT_PlanetDistance.Text = "DISTANCE FROM ENTRY POINT"
        Me.TXT_PlanetDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Landable
        '
        Me.Value_Landable.AutoEllipsis = True
        Me.Value_Landable.BackColor = System.Drawing.Color.Black
        Me.Value_Landable.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Landable.ForeColor = System.Drawing.Color.White
        Me.Value_Landable.Location = New System.Drawing.Point(221, 134)
        Me.Value_Landable.Name = "Value_Landable"
        Me.Value_Landable.Size = New System.Drawing.Size(155, 15)
        Me.Value_Landable.TabIndex = 1720
        Me.Value_Landable.Text = "YES"
        Me.Value_Landable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_EarthMasses
        '
        Me.TXT_EarthMasses.BackColor = System.Drawing.Color.Black
        Me.TXT_EarthMasses.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_EarthMasses.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_EarthMasses.Location = New System.Drawing.Point(4, 94)
        Me.TXT_EarthMasses.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_EarthMasses.Name = "TXT_EarthMasses"
        Me.TXT_EarthMasses.Size = New System.Drawing.Size(210, 15)
        Me.TXT_EarthMasses.TabIndex = 1636
        Me.TXT_EarthMasses.Text = "EARTH MASSES"
        Me.TXT_EarthMasses.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Pressure
        '
        Me.TXT_Pressure.BackColor = System.Drawing.Color.Black
        Me.TXT_Pressure.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Pressure.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Pressure.Location = New System.Drawing.Point(4, 204)
        Me.TXT_Pressure.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Pressure.Name = "TXT_Pressure"
        Me.TXT_Pressure.Size = New System.Drawing.Size(210, 15)
        Me.TXT_Pressure.TabIndex = 1637
        Me.TXT_Pressure.Text = "PRESSURE"
        Me.TXT_Pressure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Landable
        '
        Me.TXT_Landable.BackColor = System.Drawing.Color.Black
        Me.TXT_Landable.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Landable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Landable.Location = New System.Drawing.Point(4, 134)
        Me.TXT_Landable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Landable.Name = "TXT_Landable"
        Me.TXT_Landable.Size = New System.Drawing.Size(210, 15)
        Me.TXT_Landable.TabIndex = 1639
        Me.TXT_Landable.Text = "LANDABLE"
        Me.TXT_Landable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TerraformState
        '
        Me.Value_TerraformState.AutoEllipsis = True
        Me.Value_TerraformState.BackColor = System.Drawing.Color.Black
        Me.Value_TerraformState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TerraformState.ForeColor = System.Drawing.Color.White
        Me.Value_TerraformState.Location = New System.Drawing.Point(221, 159)
        Me.Value_TerraformState.Name = "Value_TerraformState"
        Me.Value_TerraformState.Size = New System.Drawing.Size(155, 15)
        Me.Value_TerraformState.TabIndex = 1723
        Me.Value_TerraformState.Text = "TERRAFORMABLE"
        Me.Value_TerraformState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Gravity
        '
        Me.TXT_Gravity.BackColor = System.Drawing.Color.Black
        Me.TXT_Gravity.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Gravity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Gravity.Location = New System.Drawing.Point(4, 114)
        Me.TXT_Gravity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Gravity.Name = "TXT_Gravity"
        Me.TXT_Gravity.Size = New System.Drawing.Size(210, 15)
        Me.TXT_Gravity.TabIndex = 1638
        Me.TXT_Gravity.Text = "GRAVITY"
        Me.TXT_Gravity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_TerrafromState
        '
        Me.TXT_TerrafromState.BackColor = System.Drawing.Color.Black
        Me.TXT_TerrafromState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TerrafromState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TerrafromState.Location = New System.Drawing.Point(4, 159)
        Me.TXT_TerrafromState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TerrafromState.Name = "TXT_TerrafromState"
        Me.TXT_TerrafromState.Size = New System.Drawing.Size(210, 15)
        Me.TXT_TerrafromState.TabIndex = 1644
        Me.TXT_TerrafromState.Text = "TERRAFORM STATE"
        Me.TXT_TerrafromState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Temperature
        '
        Me.TXT_Temperature.BackColor = System.Drawing.Color.Black
        Me.TXT_Temperature.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Temperature.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Temperature.Location = New System.Drawing.Point(4, 224)
        Me.TXT_Temperature.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Temperature.Name = "TXT_Temperature"
        Me.TXT_Temperature.Size = New System.Drawing.Size(210, 15)
        Me.TXT_Temperature.TabIndex = 1758
        Me.TXT_Temperature.Text = "TEMPERATURE"
        Me.TXT_Temperature.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Volcanism
        '
        Me.TXT_Volcanism.BackColor = System.Drawing.Color.Black
        Me.TXT_Volcanism.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Volcanism.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Volcanism.Location = New System.Drawing.Point(4, 244)
        Me.TXT_Volcanism.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Volcanism.Name = "TXT_Volcanism"
        Me.TXT_Volcanism.Size = New System.Drawing.Size(133, 15)
        Me.TXT_Volcanism.TabIndex = 1760
        Me.TXT_Volcanism.Text = "VOLCANISM"
        Me.TXT_Volcanism.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Atmosphere
        '
        Me.TXT_Atmosphere.BackColor = System.Drawing.Color.Black
        Me.TXT_Atmosphere.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Atmosphere.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Atmosphere.Location = New System.Drawing.Point(4, 184)
        Me.TXT_Atmosphere.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Atmosphere.Name = "TXT_Atmosphere"
        Me.TXT_Atmosphere.Size = New System.Drawing.Size(133, 15)
        Me.TXT_Atmosphere.TabIndex = 1637
        Me.TXT_Atmosphere.Text = "ATMOSPHERE"
        Me.TXT_Atmosphere.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_Markets
        '
        Me.FRM_Markets.Controls.Add(Me.PIC_Service2)
        Me.FRM_Markets.Controls.Add(Me.PIC_Service1)
        Me.FRM_Markets.Controls.Add(Me.PIC_Service9)
        Me.FRM_Markets.Controls.Add(Me.Value_CargoHint)
        Me.FRM_Markets.Controls.Add(Me.Value_BestBuyWare)
        Me.FRM_Markets.Controls.Add(Me.Value_BestBuyCat)
        Me.FRM_Markets.Controls.Add(Me.TXT_BestBuy)
        Me.FRM_Markets.Controls.Add(Me.Value_BestBuyPic)
        Me.FRM_Markets.Controls.Add(Me.Value_BestSellWare)
        Me.FRM_Markets.Controls.Add(Me.Value_BestSellCat)
        Me.FRM_Markets.Controls.Add(Me.TXT_BestSell)
        Me.FRM_Markets.Controls.Add(Me.Value_BestSellPic)
        Me.FRM_Markets.Controls.Add(Me.Value_MarketType)
        Me.FRM_Markets.Controls.Add(Me.TXT_MarketType)
        Me.FRM_Markets.Controls.Add(Me.TXT_MarketName)
        Me.FRM_Markets.Controls.Add(Me.Value_MarketDistance)
        Me.FRM_Markets.Controls.Add(Me.Value_MarketLastVisit)
        Me.FRM_Markets.Controls.Add(Me.Value_MarketFaction)
        Me.FRM_Markets.Controls.Add(Me.Value_MarketGovernment)
        Me.FRM_Markets.Controls.Add(Me.Value_LastUpdate)
        Me.FRM_Markets.Controls.Add(Me.TXT_MarketAllegiance)
        Me.FRM_Markets.Controls.Add(Me.Value_MarketVisits)
        Me.FRM_Markets.Controls.Add(Me.Value_MarketAllegiance)
        Me.FRM_Markets.Controls.Add(Me.TXT_MarketDistance)
        Me.FRM_Markets.Controls.Add(Me.Value_MarketFactionState)
        Me.FRM_Markets.Controls.Add(Me.TXT_MarketGovernment)
        Me.FRM_Markets.Controls.Add(Me.TXT_MarketVisits)
        Me.FRM_Markets.Controls.Add(Me.TXT_MarketFactionState)
        Me.FRM_Markets.Controls.Add(Me.Value_MarketEconomy)
        Me.FRM_Markets.Controls.Add(Me.TXT_MarketFaction)
        Me.FRM_Markets.Controls.Add(Me.TXT_MarketEconomy)
        Me.FRM_Markets.Controls.Add(Me.TXT_MarketLastVisit)
        Me.FRM_Markets.Controls.Add(Me.TXT_MarketServices)
        Me.FRM_Markets.Controls.Add(Me.TXT_LastUpdate)
        Me.FRM_Markets.Controls.Add(Me.PIC_Service8)
        Me.FRM_Markets.Controls.Add(Me.PIC_Service7)
        Me.FRM_Markets.Controls.Add(Me.PIC_Service6)
        Me.FRM_Markets.Controls.Add(Me.PIC_Service5)
        Me.FRM_Markets.Controls.Add(Me.PIC_Service4)
        Me.FRM_Markets.Controls.Add(Me.PIC_Service3)
        Me.FRM_Markets.Location = New System.Drawing.Point(3, 3)
        Me.FRM_Markets.Name = "FRM_Markets"
        Me.FRM_Markets.Size = New System.Drawing.Size(379, 365)
        Me.FRM_Markets.TabIndex = 1762
        '
        'PIC_Service2
        '
        Me.PIC_Service2.Location = New System.Drawing.Point(326, 201)
        Me.PIC_Service2.Name = "PIC_Service2"
        Me.PIC_Service2.Size = New System.Drawing.Size(20, 20)
        Me.PIC_Service2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Service2.TabIndex = 1801
        Me.PIC_Service2.TabStop = False
        '
        'PIC_Service1
        '
        Me.PIC_Service1.Location = New System.Drawing.Point(350, 201)
        Me.PIC_Service1.Name = "PIC_Service1"
        Me.PIC_Service1.Size = New System.Drawing.Size(20, 20)
        Me.PIC_Service1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Service1.TabIndex = 1802
        Me.PIC_Service1.TabStop = False
        '
        'PIC_Service9
        '
        Me.PIC_Service9.Location = New System.Drawing.Point(154, 201)
        Me.PIC_Service9.Name = "PIC_Service9"
        Me.PIC_Service9.Size = New System.Drawing.Size(20, 20)
        Me.PIC_Service9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Service9.TabIndex = 1800
        Me.PIC_Service9.TabStop = False
        '
        'Value_CargoHint
        '
        Me.Value_CargoHint.AutoEllipsis = True
        Me.Value_CargoHint.BackColor = System.Drawing.Color.Black
        Me.Value_CargoHint.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CargoHint.ForeColor = System.Drawing.Color.White
        Me.Value_CargoHint.Location = New System.Drawing.Point(4, 294)
        Me.Value_CargoHint.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_CargoHint.Name = "Value_CargoHint"
        Me.Value_CargoHint.Size = New System.Drawing.Size(142, 20)
        Me.Value_CargoHint.TabIndex = 1799
        Me.Value_CargoHint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BestBuyWare
        '
        Me.Value_BestBuyWare.AutoEllipsis = True
        Me.Value_BestBuyWare.BackColor = System.Drawing.Color.Black
        Me.Value_BestBuyWare.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BestBuyWare.ForeColor = System.Drawing.Color.White
        Me.Value_BestBuyWare.Location = New System.Drawing.Point(7, 339)
        Me.Value_BestBuyWare.Name = "Value_BestBuyWare"
        Me.Value_BestBuyWare.Size = New System.Drawing.Size(328, 20)
        Me.Value_BestBuyWare.TabIndex = 1798
        Me.Value_BestBuyWare.Text = "CHEMICALS"
        Me.Value_BestBuyWare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_BestBuyCat
        '
        Me.Value_BestBuyCat.AutoEllipsis = True
        Me.Value_BestBuyCat.BackColor = System.Drawing.Color.Black
        Me.Value_BestBuyCat.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BestBuyCat.ForeColor = System.Drawing.Color.White
        Me.Value_BestBuyCat.Location = New System.Drawing.Point(128, 319)
        Me.Value_BestBuyCat.Name = "Value_BestBuyCat"
        Me.Value_BestBuyCat.Size = New System.Drawing.Size(207, 20)
        Me.Value_BestBuyCat.TabIndex = 1797
        Me.Value_BestBuyCat.Text = "CHEMICALS"
        Me.Value_BestBuyCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_BestBuy
        '
        Me.TXT_BestBuy.BackColor = System.Drawing.Color.Black
        Me.TXT_BestBuy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BestBuy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BestBuy.Location = New System.Drawing.Point(4, 319)
        Me.TXT_BestBuy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_BestBuy.Name = "TXT_BestBuy"
        Me.TXT_BestBuy.Size = New System.Drawing.Size(133, 15)
        Me.TXT_BestBuy.TabIndex = 1796
        Me.TXT_BestBuy.Text = "BEST BUY"
        Me.TXT_BestBuy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BestBuyPic
        '
        Me.Value_BestBuyPic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_BestBuyPic.Location = New System.Drawing.Point(336, 319)
        Me.Value_BestBuyPic.Name = "Value_BestBuyPic"
        Me.Value_BestBuyPic.Size = New System.Drawing.Size(40, 40)
        Me.Value_BestBuyPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_BestBuyPic.TabIndex = 1795
        Me.Value_BestBuyPic.TabStop = False
        '
        'Value_BestSellWare
        '
        Me.Value_BestSellWare.AutoEllipsis = True
        Me.Value_BestSellWare.BackColor = System.Drawing.Color.Black
        Me.Value_BestSellWare.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BestSellWare.ForeColor = System.Drawing.Color.White
        Me.Value_BestSellWare.Location = New System.Drawing.Point(147, 294)
        Me.Value_BestSellWare.Name = "Value_BestSellWare"
        Me.Value_BestSellWare.Size = New System.Drawing.Size(188, 20)
        Me.Value_BestSellWare.TabIndex = 1794
        Me.Value_BestSellWare.Text = "GOLD"
        Me.Value_BestSellWare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_BestSellCat
        '
        Me.Value_BestSellCat.AutoEllipsis = True
        Me.Value_BestSellCat.BackColor = System.Drawing.Color.Black
        Me.Value_BestSellCat.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BestSellCat.ForeColor = System.Drawing.Color.White
        Me.Value_BestSellCat.Location = New System.Drawing.Point(131, 274)
        Me.Value_BestSellCat.Name = "Value_BestSellCat"
        Me.Value_BestSellCat.Size = New System.Drawing.Size(204, 20)
        Me.Value_BestSellCat.TabIndex = 1793
        Me.Value_BestSellCat.Text = "PRODUITS DE CONSOMMATION"
        Me.Value_BestSellCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_BestSell
        '
        Me.TXT_BestSell.BackColor = System.Drawing.Color.Black
        Me.TXT_BestSell.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BestSell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BestSell.Location = New System.Drawing.Point(4, 274)
        Me.TXT_BestSell.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_BestSell.Name = "TXT_BestSell"
        Me.TXT_BestSell.Size = New System.Drawing.Size(133, 20)
        Me.TXT_BestSell.TabIndex = 1792
        Me.TXT_BestSell.Text = "BEST SELL"
        Me.TXT_BestSell.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BestSellPic
        '
        Me.Value_BestSellPic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_BestSellPic.Location = New System.Drawing.Point(336, 274)
        Me.Value_BestSellPic.Name = "Value_BestSellPic"
        Me.Value_BestSellPic.Size = New System.Drawing.Size(40, 40)
        Me.Value_BestSellPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_BestSellPic.TabIndex = 1791
        Me.Value_BestSellPic.TabStop = False
        '
        'Value_MarketType
        '
        Me.Value_MarketType.AutoEllipsis = True
        Me.Value_MarketType.BackColor = System.Drawing.Color.Black
        Me.Value_MarketType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketType.ForeColor = System.Drawing.Color.White
        Me.Value_MarketType.Location = New System.Drawing.Point(150, 29)
        Me.Value_MarketType.Name = "Value_MarketType"
        Me.Value_MarketType.Size = New System.Drawing.Size(226, 15)
        Me.Value_MarketType.TabIndex = 1778
        Me.Value_MarketType.Text = "CORIOLIS TYPE A"
        Me.Value_MarketType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_MarketType
        '
        Me.TXT_MarketType.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketType.Location = New System.Drawing.Point(4, 29)
        Me.TXT_MarketType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MarketType.Name = "TXT_MarketType"
        Me.TXT_MarketType.Size = New System.Drawing.Size(133, 15)
        Me.TXT_MarketType.TabIndex = 1777
        Me.TXT_MarketType.Text = "STATION TYPE"
        Me.TXT_MarketType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MarketName
        '
        Me.TXT_MarketName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketName.ForeColor = System.Drawing.Color.Black
        Me.TXT_MarketName.Location = New System.Drawing.Point(0, 0)
        Me.TXT_MarketName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MarketName.Name = "TXT_MarketName"
        Me.TXT_MarketName.Size = New System.Drawing.Size(379, 20)
        Me.TXT_MarketName.TabIndex = 1776
        Me.TXT_MarketName.Text = "MARKET NAME"
        Me.TXT_MarketName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketDistance
        '
        Me.Value_MarketDistance.AutoEllipsis = True
        Me.Value_MarketDistance.BackColor = System.Drawing.Color.Black
        Me.Value_MarketDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketDistance.ForeColor = System.Drawing.Color.White
        Me.Value_MarketDistance.Location = New System.Drawing.Point(221, 49)
        Me.Value_MarketDistance.Name = "Value_MarketDistance"
        Me.Value_MarketDistance.Size = New System.Drawing.Size(155, 15)
        Me.Value_MarketDistance.TabIndex = 1717
        Me.Value_MarketDistance.Text = "88.888 LS"
        Me.Value_MarketDistance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_MarketLastVisit
        '
        Me.Value_MarketLastVisit.AutoEllipsis = True
        Me.Value_MarketLastVisit.BackColor = System.Drawing.Color.Black
        Me.Value_MarketLastVisit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketLastVisit.ForeColor = System.Drawing.Color.White
        Me.Value_MarketLastVisit.Location = New System.Drawing.Point(221, 179)
        Me.Value_MarketLastVisit.Name = "Value_MarketLastVisit"
        Me.Value_MarketLastVisit.Size = New System.Drawing.Size(155, 15)
        Me.Value_MarketLastVisit.TabIndex = 1722
        Me.Value_MarketLastVisit.Text = "XX.XX.XXXX"
        Me.Value_MarketLastVisit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_MarketFaction
        '
        Me.Value_MarketFaction.AutoEllipsis = True
        Me.Value_MarketFaction.BackColor = System.Drawing.Color.Black
        Me.Value_MarketFaction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketFaction.ForeColor = System.Drawing.Color.White
        Me.Value_MarketFaction.Location = New System.Drawing.Point(173, 114)
        Me.Value_MarketFaction.Name = "Value_MarketFaction"
        Me.Value_MarketFaction.Size = New System.Drawing.Size(203, 15)
        Me.Value_MarketFaction.TabIndex = 1718
        Me.Value_MarketFaction.Text = "FACTION NAME"
        Me.Value_MarketFaction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_MarketGovernment
        '
        Me.Value_MarketGovernment.AutoEllipsis = True
        Me.Value_MarketGovernment.BackColor = System.Drawing.Color.Black
        Me.Value_MarketGovernment.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketGovernment.ForeColor = System.Drawing.Color.White
        Me.Value_MarketGovernment.Location = New System.Drawing.Point(221, 89)
        Me.Value_MarketGovernment.Name = "Value_MarketGovernment"
        Me.Value_MarketGovernment.Size = New System.Drawing.Size(155, 15)
        Me.Value_MarketGovernment.TabIndex = 1724
        Me.Value_MarketGovernment.Text = "MARKET GOVERNMENT"
        Me.Value_MarketGovernment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_LastUpdate
        '
        Me.Value_LastUpdate.AutoEllipsis = True
        Me.Value_LastUpdate.BackColor = System.Drawing.Color.Black
        Me.Value_LastUpdate.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LastUpdate.ForeColor = System.Drawing.Color.White
        Me.Value_LastUpdate.Location = New System.Drawing.Point(144, 249)
        Me.Value_LastUpdate.Name = "Value_LastUpdate"
        Me.Value_LastUpdate.Size = New System.Drawing.Size(232, 15)
        Me.Value_LastUpdate.TabIndex = 1725
        Me.Value_LastUpdate.Text = "XX.XX.XXXX"
        Me.Value_LastUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_MarketAllegiance
        '
        Me.TXT_MarketAllegiance.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketAllegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketAllegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketAllegiance.Location = New System.Drawing.Point(4, 69)
        Me.TXT_MarketAllegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MarketAllegiance.Name = "TXT_MarketAllegiance"
        Me.TXT_MarketAllegiance.Size = New System.Drawing.Size(210, 15)
        Me.TXT_MarketAllegiance.TabIndex = 1775
        Me.TXT_MarketAllegiance.Text = "ALLEGIANCE"
        Me.TXT_MarketAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_MarketVisits
        '
        Me.Value_MarketVisits.AutoEllipsis = True
        Me.Value_MarketVisits.BackColor = System.Drawing.Color.Black
        Me.Value_MarketVisits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketVisits.ForeColor = System.Drawing.Color.White
        Me.Value_MarketVisits.Location = New System.Drawing.Point(221, 159)
        Me.Value_MarketVisits.Name = "Value_MarketVisits"
        Me.Value_MarketVisits.Size = New System.Drawing.Size(155, 15)
        Me.Value_MarketVisits.TabIndex = 1726
        Me.Value_MarketVisits.Text = "XXX"
        Me.Value_MarketVisits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_MarketAllegiance
        '
        Me.Value_MarketAllegiance.AutoEllipsis = True
        Me.Value_MarketAllegiance.BackColor = System.Drawing.Color.Black
        Me.Value_MarketAllegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketAllegiance.ForeColor = System.Drawing.Color.White
        Me.Value_MarketAllegiance.Location = New System.Drawing.Point(221, 69)
        Me.Value_MarketAllegiance.Name = "Value_MarketAllegiance"
        Me.Value_MarketAllegiance.Size = New System.Drawing.Size(155, 15)
        Me.Value_MarketAllegiance.TabIndex = 1719
        Me.Value_MarketAllegiance.Text = "MARKET ALLEGIANCE"
        Me.Value_MarketAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_MarketDistance
        '
        Me.TXT_MarketDistance.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketDistance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketDistance.Location = New System.Drawing.Point(4, 49)
        Me.TXT_MarketDistance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MarketDistance.Name = "TXT_MarketDistance"
        Me.TXT_MarketDistance.Size = New System.Drawing.Size(210, 15)
        Me.TXT_MarketDistance.TabIndex = 1636
        Me.TXT_MarketDistance.Text = "DISTANCE FROM ENTRY POINT"
        Me.TXT_MarketDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_MarketFactionState
        '
        Me.Value_MarketFactionState.AutoEllipsis = True
        Me.Value_MarketFactionState.BackColor = System.Drawing.Color.Black
        Me.Value_MarketFactionState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketFactionState.ForeColor = System.Drawing.Color.White
        Me.Value_MarketFactionState.Location = New System.Drawing.Point(221, 134)
        Me.Value_MarketFactionState.Name = "Value_MarketFactionState"
        Me.Value_MarketFactionState.Size = New System.Drawing.Size(155, 15)
        Me.Value_MarketFactionState.TabIndex = 1720
        Me.Value_MarketFactionState.Text = "FACTION STATE"
        Me.Value_MarketFactionState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_MarketGovernment
        '
        Me.TXT_MarketGovernment.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketGovernment.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketGovernment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketGovernment.Location = New System.Drawing.Point(4, 89)
        Me.TXT_MarketGovernment.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MarketGovernment.Name = "TXT_MarketGovernment"
        Me.TXT_MarketGovernment.Size = New System.Drawing.Size(210, 15)
        Me.TXT_MarketGovernment.TabIndex = 1636
        Me.TXT_MarketGovernment.Text = "GOVERNMENT"
        Me.TXT_MarketGovernment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MarketVisits
        '
        Me.TXT_MarketVisits.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketVisits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketVisits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketVisits.Location = New System.Drawing.Point(4, 159)
        Me.TXT_MarketVisits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MarketVisits.Name = "TXT_MarketVisits"
        Me.TXT_MarketVisits.Size = New System.Drawing.Size(210, 15)
        Me.TXT_MarketVisits.TabIndex = 1637
        Me.TXT_MarketVisits.Text = "VISITS"
        Me.TXT_MarketVisits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MarketFactionState
        '
        Me.TXT_MarketFactionState.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketFactionState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketFactionState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketFactionState.Location = New System.Drawing.Point(4, 134)
        Me.TXT_MarketFactionState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MarketFactionState.Name = "TXT_MarketFactionState"
        Me.TXT_MarketFactionState.Size = New System.Drawing.Size(210, 15)
        Me.TXT_MarketFactionState.TabIndex = 1639
        Me.TXT_MarketFactionState.Text = "FACTION STATE"
        Me.TXT_MarketFactionState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_MarketEconomy
        '
        Me.Value_MarketEconomy.AutoEllipsis = True
        Me.Value_MarketEconomy.BackColor = System.Drawing.Color.Black
        Me.Value_MarketEconomy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketEconomy.ForeColor = System.Drawing.Color.White
        Me.Value_MarketEconomy.Location = New System.Drawing.Point(153, 230)
        Me.Value_MarketEconomy.Name = "Value_MarketEconomy"
        Me.Value_MarketEconomy.Size = New System.Drawing.Size(223, 15)
        Me.Value_MarketEconomy.TabIndex = 1723
        Me.Value_MarketEconomy.Text = "ECONOMIES"
        Me.Value_MarketEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_MarketFaction
        '
        Me.TXT_MarketFaction.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketFaction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketFaction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketFaction.Location = New System.Drawing.Point(4, 114)
        Me.TXT_MarketFaction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MarketFaction.Name = "TXT_MarketFaction"
        Me.TXT_MarketFaction.Size = New System.Drawing.Size(170, 15)
        Me.TXT_MarketFaction.TabIndex = 1638
        Me.TXT_MarketFaction.Text = "CONTROLLING FACTION"
        Me.TXT_MarketFaction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MarketEconomy
        '
        Me.TXT_MarketEconomy.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketEconomy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketEconomy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketEconomy.Location = New System.Drawing.Point(4, 230)
        Me.TXT_MarketEconomy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MarketEconomy.Name = "TXT_MarketEconomy"
        Me.TXT_MarketEconomy.Size = New System.Drawing.Size(133, 15)
        Me.TXT_MarketEconomy.TabIndex = 1644
        Me.TXT_MarketEconomy.Text = "ECONOMY TYPE"
        Me.TXT_MarketEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MarketLastVisit
        '
        Me.TXT_MarketLastVisit.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketLastVisit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketLastVisit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketLastVisit.Location = New System.Drawing.Point(4, 179)
        Me.TXT_MarketLastVisit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MarketLastVisit.Name = "TXT_MarketLastVisit"
        Me.TXT_MarketLastVisit.Size = New System.Drawing.Size(210, 15)
        Me.TXT_MarketLastVisit.TabIndex = 1758
        Me.TXT_MarketLastVisit.Text = "LAST VISIT"
        Me.TXT_MarketLastVisit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MarketServices
        '
        Me.TXT_MarketServices.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketServices.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketServices.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketServices.Location = New System.Drawing.Point(4, 204)
        Me.TXT_MarketServices.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MarketServices.Name = "TXT_MarketServices"
        Me.TXT_MarketServices.Size = New System.Drawing.Size(133, 15)
        Me.TXT_MarketServices.TabIndex = 1760
        Me.TXT_MarketServices.Text = "SERVICES"
        Me.TXT_MarketServices.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_LastUpdate
        '
        Me.TXT_LastUpdate.BackColor = System.Drawing.Color.Black
        Me.TXT_LastUpdate.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LastUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LastUpdate.Location = New System.Drawing.Point(4, 249)
        Me.TXT_LastUpdate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_LastUpdate.Name = "TXT_LastUpdate"
        Me.TXT_LastUpdate.Size = New System.Drawing.Size(133, 15)
        Me.TXT_LastUpdate.TabIndex = 1637
        Me.TXT_LastUpdate.Text = "LAST PRICE UPDATE"
        Me.TXT_LastUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PIC_Service8
        '
        Me.PIC_Service8.Location = New System.Drawing.Point(180, 201)
        Me.PIC_Service8.Name = "PIC_Service8"
        Me.PIC_Service8.Size = New System.Drawing.Size(20, 20)
        Me.PIC_Service8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Service8.TabIndex = 1774
        Me.PIC_Service8.TabStop = False
        '
        'PIC_Service7
        '
        Me.PIC_Service7.Location = New System.Drawing.Point(204, 201)
        Me.PIC_Service7.Name = "PIC_Service7"
        Me.PIC_Service7.Size = New System.Drawing.Size(20, 20)
        Me.PIC_Service7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Service7.TabIndex = 1772
        Me.PIC_Service7.TabStop = False
        '
        'PIC_Service6
        '
        Me.PIC_Service6.Location = New System.Drawing.Point(228, 201)
        Me.PIC_Service6.Name = "PIC_Service6"
        Me.PIC_Service6.Size = New System.Drawing.Size(20, 20)
        Me.PIC_Service6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Service6.TabIndex = 1776
        Me.PIC_Service6.TabStop = False
        '
        'PIC_Service5
        '
        Me.PIC_Service5.Location = New System.Drawing.Point(252, 201)
        Me.PIC_Service5.Name = "PIC_Service5"
        Me.PIC_Service5.Size = New System.Drawing.Size(20, 20)
        Me.PIC_Service5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Service5.TabIndex = 1778
        Me.PIC_Service5.TabStop = False
        '
        'PIC_Service4
        '
        Me.PIC_Service4.Location = New System.Drawing.Point(276, 201)
        Me.PIC_Service4.Name = "PIC_Service4"
        Me.PIC_Service4.Size = New System.Drawing.Size(20, 20)
        Me.PIC_Service4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Service4.TabIndex = 1780
        Me.PIC_Service4.TabStop = False
        '
        'PIC_Service3
        '
        Me.PIC_Service3.Location = New System.Drawing.Point(300, 201)
        Me.PIC_Service3.Name = "PIC_Service3"
        Me.PIC_Service3.Size = New System.Drawing.Size(20, 20)
        Me.PIC_Service3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Service3.TabIndex = 1790
        Me.PIC_Service3.TabStop = False
        '
        'FRM_Locations
        '
        Me.FRM_Locations.Controls.Add(Me.Value_Recorded)
        Me.FRM_Locations.Controls.Add(Me.TXT_Recorded)
        Me.FRM_Locations.Controls.Add(Me.Value_LocType)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocType)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocationName)
        Me.FRM_Locations.Controls.Add(Me.Value_LocDistance)
        Me.FRM_Locations.Controls.Add(Me.Value_LocLastVist)
        Me.FRM_Locations.Controls.Add(Me.Value_Latitude)
        Me.FRM_Locations.Controls.Add(Me.Value_LocPlanetName)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocPlanetary)
        Me.FRM_Locations.Controls.Add(Me.Value_LocVisits)
        Me.FRM_Locations.Controls.Add(Me.Value_LocPlanetary)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocDistance)
        Me.FRM_Locations.Controls.Add(Me.Value_Longitude)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocPlanetName)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocVisits)
        Me.FRM_Locations.Controls.Add(Me.TXT_Longitude)
        Me.FRM_Locations.Controls.Add(Me.TXT_Latitude)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocLastVisit)
        Me.FRM_Locations.Location = New System.Drawing.Point(3, 3)
        Me.FRM_Locations.Name = "FRM_Locations"
        Me.FRM_Locations.Size = New System.Drawing.Size(379, 230)
        Me.FRM_Locations.TabIndex = 1763
        '
        'Value_Recorded
        '
        Me.Value_Recorded.AutoEllipsis = True
        Me.Value_Recorded.BackColor = System.Drawing.Color.Black
        Me.Value_Recorded.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Recorded.ForeColor = System.Drawing.Color.White
        Me.Value_Recorded.Location = New System.Drawing.Point(221, 209)
        Me.Value_Recorded.Name = "Value_Recorded"
        Me.Value_Recorded.Size = New System.Drawing.Size(155, 15)
        Me.Value_Recorded.TabIndex = 1779
        Me.Value_Recorded.Text = "XX.XX.XXXX"
        Me.Value_Recorded.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Recorded
        '
        Me.TXT_Recorded.BackColor = System.Drawing.Color.Black
        Me.TXT_Recorded.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Recorded.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Recorded.Location = New System.Drawing.Point(4, 209)
        Me.TXT_Recorded.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Recorded.Name = "TXT_Recorded"
        Me.TXT_Recorded.Size = New System.Drawing.Size(210, 15)
        Me.TXT_Recorded.TabIndex = 1780
        Me.TXT_Recorded.Text = "RECORDED"
        Me.TXT_Recorded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_LocType
        '
        Me.Value_LocType.AutoEllipsis = True
        Me.Value_LocType.BackColor = System.Drawing.Color.Black
        Me.Value_LocType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocType.ForeColor = System.Drawing.Color.White
        Me.Value_LocType.Location = New System.Drawing.Point(150, 29)
        Me.Value_LocType.Name = "Value_LocType"
        Me.Value_LocType.Size = New System.Drawing.Size(226, 15)
        Me.Value_LocType.TabIndex = 1778
        Me.Value_LocType.Text = "RESOURCE EXTRACTION SITE"
        Me.Value_LocType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_LocType
        '
        Me.TXT_LocType.BackColor = System.Drawing.Color.Black
        Me.TXT_LocType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocType.Location = New System.Drawing.Point(4, 29)
        Me.TXT_LocType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_LocType.Name = "TXT_LocType"
        Me.TXT_LocType.Size = New System.Drawing.Size(133, 15)
        Me.TXT_LocType.TabIndex = 1777
        Me.TXT_LocType.Text = "LOCATION TYPE"
        Me.TXT_LocType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_LocationName
        '
        Me.TXT_LocationName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocationName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationName.ForeColor = System.Drawing.Color.Black
        Me.TXT_LocationName.Location = New System.Drawing.Point(0, 0)
        Me.TXT_LocationName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_LocationName.Name = "TXT_LocationName"
        Me.TXT_LocationName.Size = New System.Drawing.Size(379, 20)
        Me.TXT_LocationName.TabIndex = 1776
        Me.TXT_LocationName.Text = "LOCATION NAME"
        Me.TXT_LocationName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_LocDistance
        '
        Me.Value_LocDistance.AutoEllipsis = True
        Me.Value_LocDistance.BackColor = System.Drawing.Color.Black
        Me.Value_LocDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocDistance.ForeColor = System.Drawing.Color.White
        Me.Value_LocDistance.Location = New System.Drawing.Point(221, 49)
        Me.Value_LocDistance.Name = "Value_LocDistance"
        Me.Value_LocDistance.Size = New System.Drawing.Size(155, 15)
        Me.Value_LocDistance.TabIndex = 1717
        Me.Value_LocDistance.Text = "88.888 LS"
        Me.Value_LocDistance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_LocLastVist
        '
        Me.Value_LocLastVist.AutoEllipsis = True
        Me.Value_LocLastVist.BackColor = System.Drawing.Color.Black
        Me.Value_LocLastVist.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocLastVist.ForeColor = System.Drawing.Color.White
        Me.Value_LocLastVist.Location = New System.Drawing.Point(221, 189)
        Me.Value_LocLastVist.Name = "Value_LocLastVist"
        Me.Value_LocLastVist.Size = New System.Drawing.Size(155, 15)
        Me.Value_LocLastVist.TabIndex = 1722
        Me.Value_LocLastVist.Text = "XX.XX.XXXX"
        Me.Value_LocLastVist.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Latitude
        '
        Me.Value_Latitude.AutoEllipsis = True
        Me.Value_Latitude.BackColor = System.Drawing.Color.Black
        Me.Value_Latitude.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Latitude.ForeColor = System.Drawing.Color.White
        Me.Value_Latitude.Location = New System.Drawing.Point(221, 119)
        Me.Value_Latitude.Name = "Value_Latitude"
        Me.Value_Latitude.Size = New System.Drawing.Size(155, 15)
        Me.Value_Latitude.TabIndex = 1718
        Me.Value_Latitude.Text = "XXX.XXX°"
        Me.Value_Latitude.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_LocPlanetName
        '
        Me.Value_LocPlanetName.AutoEllipsis = True
        Me.Value_LocPlanetName.BackColor = System.Drawing.Color.Black
        Me.Value_LocPlanetName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocPlanetName.ForeColor = System.Drawing.Color.White
        Me.Value_LocPlanetName.Location = New System.Drawing.Point(153, 99)
        Me.Value_LocPlanetName.Name = "Value_LocPlanetName"
        Me.Value_LocPlanetName.Size = New System.Drawing.Size(223, 15)
        Me.Value_LocPlanetName.TabIndex = 1724
        Me.Value_LocPlanetName.Text = "PLANET NAME"
        Me.Value_LocPlanetName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_LocPlanetary
        '
        Me.TXT_LocPlanetary.BackColor = System.Drawing.Color.Black
        Me.TXT_LocPlanetary.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocPlanetary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocPlanetary.Location = New System.Drawing.Point(4, 79)
        Me.TXT_LocPlanetary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_LocPlanetary.Name = "TXT_LocPlanetary"
        Me.TXT_LocPlanetary.Size = New System.Drawing.Size(210, 15)
        Me.TXT_LocPlanetary.TabIndex = 1775
        Me.TXT_LocPlanetary.Text = "PLANETARY LOCATION"
        Me.TXT_LocPlanetary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_LocVisits
        '
        Me.Value_LocVisits.AutoEllipsis = True
        Me.Value_LocVisits.BackColor = System.Drawing.Color.Black
        Me.Value_LocVisits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocVisits.ForeColor = System.Drawing.Color.White
        Me.Value_LocVisits.Location = New System.Drawing.Point(221, 169)
        Me.Value_LocVisits.Name = "Value_LocVisits"
        Me.Value_LocVisits.Size = New System.Drawing.Size(155, 15)
        Me.Value_LocVisits.TabIndex = 1726
        Me.Value_LocVisits.Text = "XXX"
        Me.Value_LocVisits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_LocPlanetary
        '
        Me.Value_LocPlanetary.AutoEllipsis = True
        Me.Value_LocPlanetary.BackColor = System.Drawing.Color.Black
        Me.Value_LocPlanetary.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocPlanetary.ForeColor = System.Drawing.Color.White
        Me.Value_LocPlanetary.Location = New System.Drawing.Point(221, 79)
        Me.Value_LocPlanetary.Name = "Value_LocPlanetary"
        Me.Value_LocPlanetary.Size = New System.Drawing.Size(155, 15)
        Me.Value_LocPlanetary.TabIndex = 1719
        Me.Value_LocPlanetary.Text = "YES"
        Me.Value_LocPlanetary.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_LocDistance
        '
        Me.TXT_LocDistance.BackColor = System.Drawing.Color.Black
        Me.TXT_LocDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocDistance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocDistance.Location = New System.Drawing.Point(4, 49)
        Me.TXT_LocDistance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_LocDistance.Name = "TXT_LocDistance"
        Me.TXT_LocDistance.Size = New System.Drawing.Size(210, 15)
        Me.TXT_LocDistance.TabIndex = 1636
        Me.TXT_LocDistance.Text = "DISTANCE FROM ENTRY POINT"
        Me.TXT_LocDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Longitude
        '
        Me.Value_Longitude.AutoEllipsis = True
        Me.Value_Longitude.BackColor = System.Drawing.Color.Black
        Me.Value_Longitude.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Longitude.ForeColor = System.Drawing.Color.White
        Me.Value_Longitude.Location = New System.Drawing.Point(221, 139)
        Me.Value_Longitude.Name = "Value_Longitude"
        Me.Value_Longitude.Size = New System.Drawing.Size(155, 15)
        Me.Value_Longitude.TabIndex = 1720
        Me.Value_Longitude.Text = "XXX.XXX°"
        Me.Value_Longitude.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_LocPlanetName
        '
        Me.TXT_LocPlanetName.BackColor = System.Drawing.Color.Black
        Me.TXT_LocPlanetName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocPlanetName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocPlanetName.Location = New System.Drawing.Point(4, 99)
        Me.TXT_LocPlanetName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_LocPlanetName.Name = "TXT_LocPlanetName"
        Me.TXT_LocPlanetName.Size = New System.Drawing.Size(142, 15)
        Me.TXT_LocPlanetName.TabIndex = 1636
        Me.TXT_LocPlanetName.Text = "PLANET NAME"
        Me.TXT_LocPlanetName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_LocVisits
        '
        Me.TXT_LocVisits.BackColor = System.Drawing.Color.Black
        Me.TXT_LocVisits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocVisits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocVisits.Location = New System.Drawing.Point(4, 169)
        Me.TXT_LocVisits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_LocVisits.Name = "TXT_LocVisits"
        Me.TXT_LocVisits.Size = New System.Drawing.Size(210, 15)
        Me.TXT_LocVisits.TabIndex = 1637
        Me.TXT_LocVisits.Text = "VISITS"
        Me.TXT_LocVisits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Longitude
        '
        Me.TXT_Longitude.BackColor = System.Drawing.Color.Black
        Me.TXT_Longitude.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Longitude.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Longitude.Location = New System.Drawing.Point(4, 139)
        Me.TXT_Longitude.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Longitude.Name = "TXT_Longitude"
        Me.TXT_Longitude.Size = New System.Drawing.Size(210, 15)
        Me.TXT_Longitude.TabIndex = 1639
        Me.TXT_Longitude.Text = "LONGITUDE"
        Me.TXT_Longitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Latitude
        '
        Me.TXT_Latitude.BackColor = System.Drawing.Color.Black
        Me.TXT_Latitude.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Latitude.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Latitude.Location = New System.Drawing.Point(4, 119)
        Me.TXT_Latitude.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Latitude.Name = "TXT_Latitude"
        Me.TXT_Latitude.Size = New System.Drawing.Size(210, 15)
        Me.TXT_Latitude.TabIndex = 1638
        Me.TXT_Latitude.Text = "LATITUDE"
        Me.TXT_Latitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_LocLastVisit
        '
        Me.TXT_LocLastVisit.BackColor = System.Drawing.Color.Black
        Me.TXT_LocLastVisit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocLastVisit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocLastVisit.Location = New System.Drawing.Point(4, 189)
        Me.TXT_LocLastVisit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_LocLastVisit.Name = "TXT_LocLastVisit"
        Me.TXT_LocLastVisit.Size = New System.Drawing.Size(210, 15)
        Me.TXT_LocLastVisit.TabIndex = 1758
        Me.TXT_LocLastVisit.Text = "LAST VISIT"
        Me.TXT_LocLastVisit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BioSignals
        '
        Me.TXT_BioSignals.BackColor = System.Drawing.Color.Black
        Me.TXT_BioSignals.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BioSignals.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BioSignals.Location = New System.Drawing.Point(4, 264)
        Me.TXT_BioSignals.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_BioSignals.Name = "TXT_BioSignals"
        Me.TXT_BioSignals.Size = New System.Drawing.Size(133, 15)
        Me.TXT_BioSignals.TabIndex = 1779
        Me.TXT_BioSignals.Text = "BIO SIGNALS"
        Me.TXT_BioSignals.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_GeoSignals
        '
        Me.TXT_GeoSignals.BackColor = System.Drawing.Color.Black
        Me.TXT_GeoSignals.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_GeoSignals.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_GeoSignals.Location = New System.Drawing.Point(4, 284)
        Me.TXT_GeoSignals.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_GeoSignals.Name = "TXT_GeoSignals"
        Me.TXT_GeoSignals.Size = New System.Drawing.Size(133, 15)
        Me.TXT_GeoSignals.TabIndex = 1780
        Me.TXT_GeoSignals.Text = "GEO SIGNALS"
        Me.TXT_GeoSignals.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_GeoSignals
        '
        Me.Value_GeoSignals.AutoEllipsis = True
        Me.Value_GeoSignals.BackColor = System.Drawing.Color.Black
        Me.Value_GeoSignals.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_GeoSignals.ForeColor = System.Drawing.Color.White
        Me.Value_GeoSignals.Location = New System.Drawing.Point(204, 284)
        Me.Value_GeoSignals.Name = "Value_GeoSignals"
        Me.Value_GeoSignals.Size = New System.Drawing.Size(170, 15)
        Me.Value_GeoSignals.TabIndex = 1781
        Me.Value_GeoSignals.Text = "0"
        Me.Value_GeoSignals.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_BioSignals
        '
        Me.Value_BioSignals.AutoEllipsis = True
        Me.Value_BioSignals.BackColor = System.Drawing.Color.Black
        Me.Value_BioSignals.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BioSignals.ForeColor = System.Drawing.Color.White
        Me.Value_BioSignals.Location = New System.Drawing.Point(219, 264)
        Me.Value_BioSignals.Name = "Value_BioSignals"
        Me.Value_BioSignals.Size = New System.Drawing.Size(155, 15)
        Me.Value_BioSignals.TabIndex = 1782
        Me.Value_BioSignals.Text = "0"
        Me.Value_BioSignals.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_SummaryInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(385, 374)
        Me.Controls.Add(Me.FRM_Planet)
        Me.Controls.Add(Me.FRM_Notes)
        Me.Controls.Add(Me.FRM_StarSummary)
        Me.Controls.Add(Me.FRM_StarDetails)
        Me.Controls.Add(Me.FRM_Locations)
        Me.Controls.Add(Me.FRM_Markets)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Panel_SummaryInfo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Tag = "385; 374"
        Me.Text = "Panel Summary Info"
        Me.TopMost = True
        Me.FRM_StarDetails.ResumeLayout(False)
        Me.FRM_Notes.ResumeLayout(False)
        Me.FRM_Notes.PerformLayout()
        Me.FRM_StarSummary.ResumeLayout(False)
        Me.FRM_Planet.ResumeLayout(False)
        Me.FRM_Markets.ResumeLayout(False)
        CType(Me.PIC_Service2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Service1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Service9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Value_BestBuyPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Value_BestSellPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Service8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Service7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Service6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Service5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Service4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Service3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Locations.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
