Partial Class Panel_Classic
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Classic))
        Me.BTN_Control = New System.Windows.Forms.Label()
        Me.TXT_Route = New System.Windows.Forms.Label()
        Me.BTN_ShipDestination_Mode = New System.Windows.Forms.Label()
        Me.BTN_Scan = New System.Windows.Forms.Label()
        Me.BTN_View = New System.Windows.Forms.Label()
        Me.BTN_Quit = New System.Windows.Forms.Label()
        Me.BTN_Options = New System.Windows.Forms.Label()
        Me.BTN_DB_Wares = New System.Windows.Forms.Label()
        Me.BTN_DB_Stations = New System.Windows.Forms.Label()
        Me.BTN_Cartography = New System.Windows.Forms.Label()
        Me.POS_State = New System.Windows.Forms.Label()
        Me.BTN_Navigation = New System.Windows.Forms.Label()
        Me.BTN_Trade = New System.Windows.Forms.Label()
        Me.BTN_Planner = New System.Windows.Forms.Label()
        Me.BTN_Finder = New System.Windows.Forms.Label()
        Me.BTN_Commodities = New System.Windows.Forms.Label()
        Me.BTN_Database = New System.Windows.Forms.Label()
        Me.BTN_Personal = New System.Windows.Forms.Label()
        Me.BTN_Panel = New System.Windows.Forms.Label()
        Me.BTN_EDMC = New System.Windows.Forms.Label()
        Me.EDMC_cooldowntimer = New System.Windows.Forms.Timer(Me.components)
        Me.BTN_Routes = New System.Windows.Forms.Label()
        Me.UI_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BTN_DB_Locations = New System.Windows.Forms.Label()
        Me.BTN_DB_Option1 = New System.Windows.Forms.Label()
        Me.BTN_DB_Option2 = New System.Windows.Forms.Label()
        Me.TXT_Standby = New System.Windows.Forms.Label()
        Me.Blinking = New System.Windows.Forms.Timer(Me.components)
        Me.BTN_Notes = New System.Windows.Forms.Label()
        Me.BTN_Factions = New System.Windows.Forms.Label()
        Me.BTN_Missions = New System.Windows.Forms.Label()
        Me.POS_TopLine = New System.Windows.Forms.Label()
        Me.POS_BottomLine = New System.Windows.Forms.Label()
        Me.DES_TopLine = New System.Windows.Forms.Label()
        Me.DES_BottomLine = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Menu_Control_BotLine = New System.Windows.Forms.Label()
        Me.Menu_Control_Topline = New System.Windows.Forms.Label()
        Me.Menu_Database_TopLine = New System.Windows.Forms.Label()
        Me.Menu_Database_BotLine = New System.Windows.Forms.Label()
        Me.Menu_POS_BotLine = New System.Windows.Forms.Label()
        Me.Menu_POS_TopLine = New System.Windows.Forms.Label()
        Me.BTN_Missions_BotLine = New System.Windows.Forms.Label()
        Me.BTN_Missions_TopLine = New System.Windows.Forms.Label()
        Me.BTN_EDMC_BotLine = New System.Windows.Forms.Label()
        Me.BTN_EDMC_TopLine = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Menu_Commodities_TopLine = New System.Windows.Forms.Label()
        Me.Menu_Commodities_BotLine = New System.Windows.Forms.Label()
        Me.Menu_Routes_BotLine = New System.Windows.Forms.Label()
        Me.Menu_Routes_TopLine = New System.Windows.Forms.Label()
        Me.Blender1 = New System.Windows.Forms.PictureBox()
        Me.Blender2 = New System.Windows.Forms.PictureBox()
        Me.Blender3 = New System.Windows.Forms.PictureBox()
        Me.BTN_Shopping = New System.Windows.Forms.Label()
        Me.TXT_Time = New System.Windows.Forms.Label()
        Me.POS_Note = New System.Windows.Forms.Label()
        Me.HUD_Large = New System.Windows.Forms.PictureBox()
        Me.HUD_Medium = New System.Windows.Forms.PictureBox()
        Me.HUD_Small = New System.Windows.Forms.PictureBox()
        Me.TXT_Date = New System.Windows.Forms.Label()
        Me.DES_Note = New System.Windows.Forms.Label()
        Me.Panel_PositionDisplay = New System.Windows.Forms.PictureBox()
        Me.Panel_DestinationDisplay = New System.Windows.Forms.PictureBox()
        Me.POS_Warning = New System.Windows.Forms.Label()
        Me.POS_ClipStation = New System.Windows.Forms.PictureBox()
        Me.POS_ClipSystem = New System.Windows.Forms.PictureBox()
        Me.DES_ClipStation = New System.Windows.Forms.PictureBox()
        Me.DES_ClipSystem = New System.Windows.Forms.PictureBox()
        Me.TXT_Fuel = New System.Windows.Forms.Label()
        Me.PIC_Fuel = New System.Windows.Forms.PictureBox()
        CType(Me.Blender1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Blender2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Blender3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HUD_Large, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HUD_Medium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HUD_Small, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel_PositionDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel_DestinationDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POS_ClipStation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POS_ClipSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DES_ClipStation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DES_ClipSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Fuel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTN_Control
        '
        Me.BTN_Control.AutoEllipsis = True
        Me.BTN_Control.BackColor = System.Drawing.Color.Black
        Me.BTN_Control.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Control.ForeColor = System.Drawing.Color.White
        Me.BTN_Control.Location = New System.Drawing.Point(0, 18)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(144, 22)
        Me.BTN_Control.TabIndex = 225
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Route
        '
        Me.TXT_Route.AutoEllipsis = True
        Me.TXT_Route.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Route.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Route.ForeColor = System.Drawing.Color.Black
        Me.TXT_Route.Location = New System.Drawing.Point(891, 41)
        Me.TXT_Route.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Route.Name = "TXT_Route"
        Me.TXT_Route.Size = New System.Drawing.Size(138, 18)
        Me.TXT_Route.TabIndex = 280
        Me.TXT_Route.Text = "ROUTE ACTIVE"
        Me.TXT_Route.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_Route.Visible = False
        '
        'BTN_ShipDestination_Mode
        '
        Me.BTN_ShipDestination_Mode.AutoEllipsis = True
        Me.BTN_ShipDestination_Mode.BackColor = System.Drawing.Color.Black
        Me.BTN_ShipDestination_Mode.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ShipDestination_Mode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ShipDestination_Mode.Location = New System.Drawing.Point(1178, 0)
        Me.BTN_ShipDestination_Mode.Name = "BTN_ShipDestination_Mode"
        Me.BTN_ShipDestination_Mode.Size = New System.Drawing.Size(156, 18)
        Me.BTN_ShipDestination_Mode.TabIndex = 274
        Me.BTN_ShipDestination_Mode.Text = "AUTO-DESTINATION"
        Me.BTN_ShipDestination_Mode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Scan
        '
        Me.BTN_Scan.AutoEllipsis = True
        Me.BTN_Scan.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Scan.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Scan.ForeColor = System.Drawing.Color.White
        Me.BTN_Scan.Location = New System.Drawing.Point(1626, 137)
        Me.BTN_Scan.Name = "BTN_Scan"
        Me.BTN_Scan.Size = New System.Drawing.Size(144, 22)
        Me.BTN_Scan.TabIndex = 267
        Me.BTN_Scan.Text = "SCAN"
        Me.BTN_Scan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Scan.Visible = False
        '
        'BTN_View
        '
        Me.BTN_View.AutoEllipsis = True
        Me.BTN_View.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_View.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_View.ForeColor = System.Drawing.Color.White
        Me.BTN_View.Location = New System.Drawing.Point(1626, 97)
        Me.BTN_View.Name = "BTN_View"
        Me.BTN_View.Size = New System.Drawing.Size(144, 22)
        Me.BTN_View.TabIndex = 265
        Me.BTN_View.Text = "VIEW"
        Me.BTN_View.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_View.Visible = False
        '
        'BTN_Quit
        '
        Me.BTN_Quit.AutoEllipsis = True
        Me.BTN_Quit.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Quit.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Quit.ForeColor = System.Drawing.Color.White
        Me.BTN_Quit.Location = New System.Drawing.Point(0, 139)
        Me.BTN_Quit.Name = "BTN_Quit"
        Me.BTN_Quit.Size = New System.Drawing.Size(144, 22)
        Me.BTN_Quit.TabIndex = 263
        Me.BTN_Quit.Text = "QUIT"
        Me.BTN_Quit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Quit.Visible = False
        '
        'BTN_Options
        '
        Me.BTN_Options.AutoEllipsis = True
        Me.BTN_Options.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Options.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Options.ForeColor = System.Drawing.Color.White
        Me.BTN_Options.Location = New System.Drawing.Point(0, 60)
        Me.BTN_Options.Name = "BTN_Options"
        Me.BTN_Options.Size = New System.Drawing.Size(144, 22)
        Me.BTN_Options.TabIndex = 259
        Me.BTN_Options.Text = "OPTIONS"
        Me.BTN_Options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Options.Visible = False
        '
        'BTN_DB_Wares
        '
        Me.BTN_DB_Wares.AutoEllipsis = True
        Me.BTN_DB_Wares.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Wares.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Wares.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Wares.Location = New System.Drawing.Point(150, 179)
        Me.BTN_DB_Wares.Name = "BTN_DB_Wares"
        Me.BTN_DB_Wares.Size = New System.Drawing.Size(144, 22)
        Me.BTN_DB_Wares.TabIndex = 257
        Me.BTN_DB_Wares.Text = "WARES"
        Me.BTN_DB_Wares.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_DB_Wares.Visible = False
        '
        'BTN_DB_Stations
        '
        Me.BTN_DB_Stations.AutoEllipsis = True
        Me.BTN_DB_Stations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Stations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Stations.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Stations.Location = New System.Drawing.Point(150, 99)
        Me.BTN_DB_Stations.Name = "BTN_DB_Stations"
        Me.BTN_DB_Stations.Size = New System.Drawing.Size(144, 22)
        Me.BTN_DB_Stations.TabIndex = 255
        Me.BTN_DB_Stations.Text = "MARKETS"
        Me.BTN_DB_Stations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_DB_Stations.Visible = False
        '
        'BTN_Cartography
        '
        Me.BTN_Cartography.AutoEllipsis = True
        Me.BTN_Cartography.BackColor = System.Drawing.Color.Black
        Me.BTN_Cartography.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Cartography.ForeColor = System.Drawing.Color.White
        Me.BTN_Cartography.Location = New System.Drawing.Point(298, 18)
        Me.BTN_Cartography.Name = "BTN_Cartography"
        Me.BTN_Cartography.Size = New System.Drawing.Size(140, 22)
        Me.BTN_Cartography.TabIndex = 253
        Me.BTN_Cartography.Text = "CARTOGRAPHY"
        Me.BTN_Cartography.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_State
        '
        Me.POS_State.AutoEllipsis = True
        Me.POS_State.BackColor = System.Drawing.Color.Black
        Me.POS_State.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_State.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_State.Location = New System.Drawing.Point(586, 0)
        Me.POS_State.Name = "POS_State"
        Me.POS_State.Size = New System.Drawing.Size(156, 18)
        Me.POS_State.TabIndex = 237
        Me.POS_State.Text = "CURRENT POSITION"
        Me.POS_State.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Navigation
        '
        Me.BTN_Navigation.AutoEllipsis = True
        Me.BTN_Navigation.BackColor = System.Drawing.Color.Black
        Me.BTN_Navigation.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Navigation.ForeColor = System.Drawing.Color.White
        Me.BTN_Navigation.Location = New System.Drawing.Point(150, 18)
        Me.BTN_Navigation.Name = "BTN_Navigation"
        Me.BTN_Navigation.Size = New System.Drawing.Size(140, 22)
        Me.BTN_Navigation.TabIndex = 251
        Me.BTN_Navigation.Text = "NAVIGATION"
        Me.BTN_Navigation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Trade
        '
        Me.BTN_Trade.AutoEllipsis = True
        Me.BTN_Trade.BackColor = System.Drawing.Color.Black
        Me.BTN_Trade.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Trade.ForeColor = System.Drawing.Color.White
        Me.BTN_Trade.Location = New System.Drawing.Point(891, 18)
        Me.BTN_Trade.Name = "BTN_Trade"
        Me.BTN_Trade.Size = New System.Drawing.Size(138, 22)
        Me.BTN_Trade.TabIndex = 247
        Me.BTN_Trade.Text = "TRADE"
        Me.BTN_Trade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Planner
        '
        Me.BTN_Planner.AutoEllipsis = True
        Me.BTN_Planner.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Planner.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Planner.ForeColor = System.Drawing.Color.White
        Me.BTN_Planner.Location = New System.Drawing.Point(1776, 97)
        Me.BTN_Planner.Name = "BTN_Planner"
        Me.BTN_Planner.Size = New System.Drawing.Size(140, 22)
        Me.BTN_Planner.TabIndex = 243
        Me.BTN_Planner.Text = "PLANNER"
        Me.BTN_Planner.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Finder
        '
        Me.BTN_Finder.AutoEllipsis = True
        Me.BTN_Finder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Finder.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Finder.ForeColor = System.Drawing.Color.White
        Me.BTN_Finder.Location = New System.Drawing.Point(1776, 56)
        Me.BTN_Finder.Name = "BTN_Finder"
        Me.BTN_Finder.Size = New System.Drawing.Size(140, 22)
        Me.BTN_Finder.TabIndex = 241
        Me.BTN_Finder.Text = "FINDER"
        Me.BTN_Finder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Commodities
        '
        Me.BTN_Commodities.AutoEllipsis = True
        Me.BTN_Commodities.BackColor = System.Drawing.Color.Black
        Me.BTN_Commodities.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Commodities.ForeColor = System.Drawing.Color.White
        Me.BTN_Commodities.Location = New System.Drawing.Point(1626, 56)
        Me.BTN_Commodities.Name = "BTN_Commodities"
        Me.BTN_Commodities.Size = New System.Drawing.Size(144, 22)
        Me.BTN_Commodities.TabIndex = 239
        Me.BTN_Commodities.Text = "COMMODITIES"
        Me.BTN_Commodities.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Database
        '
        Me.BTN_Database.AutoEllipsis = True
        Me.BTN_Database.BackColor = System.Drawing.Color.Black
        Me.BTN_Database.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Database.ForeColor = System.Drawing.Color.White
        Me.BTN_Database.Location = New System.Drawing.Point(150, 60)
        Me.BTN_Database.Name = "BTN_Database"
        Me.BTN_Database.Size = New System.Drawing.Size(144, 22)
        Me.BTN_Database.TabIndex = 230
        Me.BTN_Database.Text = "DATABASE"
        Me.BTN_Database.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Personal
        '
        Me.BTN_Personal.AutoEllipsis = True
        Me.BTN_Personal.BackColor = System.Drawing.Color.Black
        Me.BTN_Personal.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Personal.ForeColor = System.Drawing.Color.White
        Me.BTN_Personal.Location = New System.Drawing.Point(1481, 18)
        Me.BTN_Personal.Name = "BTN_Personal"
        Me.BTN_Personal.Size = New System.Drawing.Size(139, 22)
        Me.BTN_Personal.TabIndex = 226
        Me.BTN_Personal.Text = "PERSONAL"
        Me.BTN_Personal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Panel
        '
        Me.BTN_Panel.AutoEllipsis = True
        Me.BTN_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Panel.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Panel.ForeColor = System.Drawing.Color.White
        Me.BTN_Panel.Location = New System.Drawing.Point(0, 99)
        Me.BTN_Panel.Name = "BTN_Panel"
        Me.BTN_Panel.Size = New System.Drawing.Size(144, 22)
        Me.BTN_Panel.TabIndex = 421
        Me.BTN_Panel.Text = "PANEL"
        Me.BTN_Panel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Panel.Visible = False
        '
        'BTN_EDMC
        '
        Me.BTN_EDMC.AutoEllipsis = True
        Me.BTN_EDMC.BackColor = System.Drawing.Color.Black
        Me.BTN_EDMC.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EDMC.ForeColor = System.Drawing.Color.White
        Me.BTN_EDMC.Location = New System.Drawing.Point(891, 57)
        Me.BTN_EDMC.Name = "BTN_EDMC"
        Me.BTN_EDMC.Size = New System.Drawing.Size(138, 22)
        Me.BTN_EDMC.TabIndex = 422
        Me.BTN_EDMC.Text = "CONNECT"
        Me.BTN_EDMC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_EDMC.Visible = False
        '
        'EDMC_cooldowntimer
        '
        Me.EDMC_cooldowntimer.Interval = 1000
        '
        'BTN_Routes
        '
        Me.BTN_Routes.AutoEllipsis = True
        Me.BTN_Routes.BackColor = System.Drawing.Color.Black
        Me.BTN_Routes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Routes.ForeColor = System.Drawing.Color.White
        Me.BTN_Routes.Location = New System.Drawing.Point(1776, 18)
        Me.BTN_Routes.Name = "BTN_Routes"
        Me.BTN_Routes.Size = New System.Drawing.Size(140, 22)
        Me.BTN_Routes.TabIndex = 423
        Me.BTN_Routes.Text = "ROUTES"
        Me.BTN_Routes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UI_ToolTip
        '
        Me.UI_ToolTip.AutomaticDelay = 100
        Me.UI_ToolTip.AutoPopDelay = 3000
        Me.UI_ToolTip.BackColor = System.Drawing.Color.Black
        Me.UI_ToolTip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UI_ToolTip.InitialDelay = 100
        Me.UI_ToolTip.ReshowDelay = 20
        '
        'BTN_DB_Locations
        '
        Me.BTN_DB_Locations.AutoEllipsis = True
        Me.BTN_DB_Locations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Locations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Locations.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Locations.Location = New System.Drawing.Point(150, 139)
        Me.BTN_DB_Locations.Name = "BTN_DB_Locations"
        Me.BTN_DB_Locations.Size = New System.Drawing.Size(144, 22)
        Me.BTN_DB_Locations.TabIndex = 424
        Me.BTN_DB_Locations.Text = "LOCATIONS"
        Me.BTN_DB_Locations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_DB_Locations.Visible = False
        '
        'BTN_DB_Option1
        '
        Me.BTN_DB_Option1.AutoEllipsis = True
        Me.BTN_DB_Option1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Option1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Option1.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Option1.Location = New System.Drawing.Point(446, 97)
        Me.BTN_DB_Option1.Name = "BTN_DB_Option1"
        Me.BTN_DB_Option1.Size = New System.Drawing.Size(208, 22)
        Me.BTN_DB_Option1.TabIndex = 425
        Me.BTN_DB_Option1.Text = "ADD MARKET"
        Me.BTN_DB_Option1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_DB_Option2
        '
        Me.BTN_DB_Option2.AutoEllipsis = True
        Me.BTN_DB_Option2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Option2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Option2.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Option2.Location = New System.Drawing.Point(674, 97)
        Me.BTN_DB_Option2.Name = "BTN_DB_Option2"
        Me.BTN_DB_Option2.Size = New System.Drawing.Size(208, 22)
        Me.BTN_DB_Option2.TabIndex = 426
        Me.BTN_DB_Option2.Text = "ADD LOCATION"
        Me.BTN_DB_Option2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Standby
        '
        Me.TXT_Standby.AutoEllipsis = True
        Me.TXT_Standby.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Standby.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Standby.ForeColor = System.Drawing.Color.Black
        Me.TXT_Standby.Location = New System.Drawing.Point(891, 0)
        Me.TXT_Standby.Name = "TXT_Standby"
        Me.TXT_Standby.Size = New System.Drawing.Size(138, 16)
        Me.TXT_Standby.TabIndex = 471
        Me.TXT_Standby.Text = "PLEASE WAIT"
        Me.TXT_Standby.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Notes
        '
        Me.BTN_Notes.AutoEllipsis = True
        Me.BTN_Notes.BackColor = System.Drawing.Color.Black
        Me.BTN_Notes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Notes.ForeColor = System.Drawing.Color.White
        Me.BTN_Notes.Location = New System.Drawing.Point(1480, 56)
        Me.BTN_Notes.Name = "BTN_Notes"
        Me.BTN_Notes.Size = New System.Drawing.Size(140, 22)
        Me.BTN_Notes.TabIndex = 472
        Me.BTN_Notes.Text = "NOTES"
        Me.BTN_Notes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Factions
        '
        Me.BTN_Factions.BackColor = System.Drawing.Color.Black
        Me.BTN_Factions.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Factions.ForeColor = System.Drawing.Color.White
        Me.BTN_Factions.Location = New System.Drawing.Point(300, 60)
        Me.BTN_Factions.Name = "BTN_Factions"
        Me.BTN_Factions.Size = New System.Drawing.Size(144, 22)
        Me.BTN_Factions.TabIndex = 475
        Me.BTN_Factions.Text = "FACTIONS"
        Me.BTN_Factions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Missions
        '
        Me.BTN_Missions.BackColor = System.Drawing.Color.Black
        Me.BTN_Missions.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Missions.ForeColor = System.Drawing.Color.White
        Me.BTN_Missions.Location = New System.Drawing.Point(891, 97)
        Me.BTN_Missions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Missions.Name = "BTN_Missions"
        Me.BTN_Missions.Size = New System.Drawing.Size(138, 22)
        Me.BTN_Missions.TabIndex = 1787
        Me.BTN_Missions.Text = "MISSIONS [99]"
        Me.BTN_Missions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_TopLine
        '
        Me.POS_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TopLine.ForeColor = System.Drawing.Color.Black
        Me.POS_TopLine.Location = New System.Drawing.Point(446, 18)
        Me.POS_TopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_TopLine.Name = "POS_TopLine"
        Me.POS_TopLine.Size = New System.Drawing.Size(436, 1)
        Me.POS_TopLine.TabIndex = 1918
        Me.POS_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_BottomLine
        '
        Me.POS_BottomLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_BottomLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_BottomLine.ForeColor = System.Drawing.Color.Black
        Me.POS_BottomLine.Location = New System.Drawing.Point(446, 78)
        Me.POS_BottomLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_BottomLine.Name = "POS_BottomLine"
        Me.POS_BottomLine.Size = New System.Drawing.Size(436, 3)
        Me.POS_BottomLine.TabIndex = 1917
        Me.POS_BottomLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_TopLine
        '
        Me.DES_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TopLine.ForeColor = System.Drawing.Color.Black
        Me.DES_TopLine.Location = New System.Drawing.Point(1038, 18)
        Me.DES_TopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_TopLine.Name = "DES_TopLine"
        Me.DES_TopLine.Size = New System.Drawing.Size(436, 1)
        Me.DES_TopLine.TabIndex = 1920
        Me.DES_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_BottomLine
        '
        Me.DES_BottomLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_BottomLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_BottomLine.ForeColor = System.Drawing.Color.Black
        Me.DES_BottomLine.Location = New System.Drawing.Point(1038, 78)
        Me.DES_BottomLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_BottomLine.Name = "DES_BottomLine"
        Me.DES_BottomLine.Size = New System.Drawing.Size(436, 3)
        Me.DES_BottomLine.TabIndex = 1919
        Me.DES_BottomLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(148, 81)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(290, 2)
        Me.Label10.TabIndex = 1934
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(148, 59)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(290, 1)
        Me.Label11.TabIndex = 1933
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(0, 39)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(440, 2)
        Me.Label5.TabIndex = 1928
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(0, 17)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(440, 1)
        Me.Label4.TabIndex = 1927
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Control_BotLine
        '
        Me.Menu_Control_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Control_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Control_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Control_BotLine.Location = New System.Drawing.Point(0, 161)
        Me.Menu_Control_BotLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Control_BotLine.Name = "Menu_Control_BotLine"
        Me.Menu_Control_BotLine.Size = New System.Drawing.Size(144, 2)
        Me.Menu_Control_BotLine.TabIndex = 1938
        Me.Menu_Control_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Control_Topline
        '
        Me.Menu_Control_Topline.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Control_Topline.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Control_Topline.ForeColor = System.Drawing.Color.Black
        Me.Menu_Control_Topline.Location = New System.Drawing.Point(0, 59)
        Me.Menu_Control_Topline.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Control_Topline.Name = "Menu_Control_Topline"
        Me.Menu_Control_Topline.Size = New System.Drawing.Size(144, 1)
        Me.Menu_Control_Topline.TabIndex = 1935
        Me.Menu_Control_Topline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Database_TopLine
        '
        Me.Menu_Database_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Database_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Database_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Database_TopLine.Location = New System.Drawing.Point(150, 99)
        Me.Menu_Database_TopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Database_TopLine.Name = "Menu_Database_TopLine"
        Me.Menu_Database_TopLine.Size = New System.Drawing.Size(144, 1)
        Me.Menu_Database_TopLine.TabIndex = 1939
        Me.Menu_Database_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Database_BotLine
        '
        Me.Menu_Database_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Database_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Database_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Database_BotLine.Location = New System.Drawing.Point(150, 201)
        Me.Menu_Database_BotLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Database_BotLine.Name = "Menu_Database_BotLine"
        Me.Menu_Database_BotLine.Size = New System.Drawing.Size(144, 2)
        Me.Menu_Database_BotLine.TabIndex = 1940
        Me.Menu_Database_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_POS_BotLine
        '
        Me.Menu_POS_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_POS_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_POS_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_POS_BotLine.Location = New System.Drawing.Point(446, 119)
        Me.Menu_POS_BotLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_POS_BotLine.Name = "Menu_POS_BotLine"
        Me.Menu_POS_BotLine.Size = New System.Drawing.Size(436, 2)
        Me.Menu_POS_BotLine.TabIndex = 1942
        Me.Menu_POS_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_POS_TopLine
        '
        Me.Menu_POS_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_POS_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_POS_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_POS_TopLine.Location = New System.Drawing.Point(446, 97)
        Me.Menu_POS_TopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_POS_TopLine.Name = "Menu_POS_TopLine"
        Me.Menu_POS_TopLine.Size = New System.Drawing.Size(436, 1)
        Me.Menu_POS_TopLine.TabIndex = 1941
        Me.Menu_POS_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Missions_BotLine
        '
        Me.BTN_Missions_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Missions_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Missions_BotLine.ForeColor = System.Drawing.Color.Black
        Me.BTN_Missions_BotLine.Location = New System.Drawing.Point(891, 119)
        Me.BTN_Missions_BotLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Missions_BotLine.Name = "BTN_Missions_BotLine"
        Me.BTN_Missions_BotLine.Size = New System.Drawing.Size(138, 2)
        Me.BTN_Missions_BotLine.TabIndex = 1952
        Me.BTN_Missions_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Missions_TopLine
        '
        Me.BTN_Missions_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Missions_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Missions_TopLine.ForeColor = System.Drawing.Color.Black
        Me.BTN_Missions_TopLine.Location = New System.Drawing.Point(891, 97)
        Me.BTN_Missions_TopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Missions_TopLine.Name = "BTN_Missions_TopLine"
        Me.BTN_Missions_TopLine.Size = New System.Drawing.Size(138, 1)
        Me.BTN_Missions_TopLine.TabIndex = 1951
        Me.BTN_Missions_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_EDMC_BotLine
        '
        Me.BTN_EDMC_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_EDMC_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EDMC_BotLine.ForeColor = System.Drawing.Color.Black
        Me.BTN_EDMC_BotLine.Location = New System.Drawing.Point(892, 79)
        Me.BTN_EDMC_BotLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_EDMC_BotLine.Name = "BTN_EDMC_BotLine"
        Me.BTN_EDMC_BotLine.Size = New System.Drawing.Size(138, 2)
        Me.BTN_EDMC_BotLine.TabIndex = 1950
        Me.BTN_EDMC_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_EDMC_BotLine.Visible = False
        '
        'BTN_EDMC_TopLine
        '
        Me.BTN_EDMC_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_EDMC_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EDMC_TopLine.ForeColor = System.Drawing.Color.Black
        Me.BTN_EDMC_TopLine.Location = New System.Drawing.Point(892, 57)
        Me.BTN_EDMC_TopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_EDMC_TopLine.Name = "BTN_EDMC_TopLine"
        Me.BTN_EDMC_TopLine.Size = New System.Drawing.Size(138, 1)
        Me.BTN_EDMC_TopLine.TabIndex = 1949
        Me.BTN_EDMC_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_EDMC_TopLine.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(892, 39)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(138, 2)
        Me.Label6.TabIndex = 1948
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(892, 17)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(138, 1)
        Me.Label7.TabIndex = 1947
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(1481, 40)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(435, 2)
        Me.Label8.TabIndex = 1954
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(1481, 18)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(435, 1)
        Me.Label9.TabIndex = 1953
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(1481, 77)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(288, 2)
        Me.Label12.TabIndex = 1956
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(1481, 55)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(288, 1)
        Me.Label13.TabIndex = 1955
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Commodities_TopLine
        '
        Me.Menu_Commodities_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Commodities_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Commodities_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Commodities_TopLine.Location = New System.Drawing.Point(1627, 97)
        Me.Menu_Commodities_TopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Commodities_TopLine.Name = "Menu_Commodities_TopLine"
        Me.Menu_Commodities_TopLine.Size = New System.Drawing.Size(144, 1)
        Me.Menu_Commodities_TopLine.TabIndex = 1957
        Me.Menu_Commodities_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Menu_Commodities_TopLine.Visible = False
        '
        'Menu_Commodities_BotLine
        '
        Me.Menu_Commodities_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Commodities_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Commodities_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Commodities_BotLine.Location = New System.Drawing.Point(1627, 159)
        Me.Menu_Commodities_BotLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Commodities_BotLine.Name = "Menu_Commodities_BotLine"
        Me.Menu_Commodities_BotLine.Size = New System.Drawing.Size(144, 2)
        Me.Menu_Commodities_BotLine.TabIndex = 1958
        Me.Menu_Commodities_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Routes_BotLine
        '
        Me.Menu_Routes_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Routes_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Routes_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Routes_BotLine.Location = New System.Drawing.Point(1776, 119)
        Me.Menu_Routes_BotLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Routes_BotLine.Name = "Menu_Routes_BotLine"
        Me.Menu_Routes_BotLine.Size = New System.Drawing.Size(140, 2)
        Me.Menu_Routes_BotLine.TabIndex = 1960
        Me.Menu_Routes_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Routes_TopLine
        '
        Me.Menu_Routes_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Routes_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Routes_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Routes_TopLine.Location = New System.Drawing.Point(1776, 56)
        Me.Menu_Routes_TopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Routes_TopLine.Name = "Menu_Routes_TopLine"
        Me.Menu_Routes_TopLine.Size = New System.Drawing.Size(140, 1)
        Me.Menu_Routes_TopLine.TabIndex = 1959
        Me.Menu_Routes_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Menu_Routes_TopLine.Visible = False
        '
        'Blender1
        '
        Me.Blender1.BackColor = System.Drawing.Color.Silver
        Me.Blender1.Location = New System.Drawing.Point(4, 18)
        Me.Blender1.Name = "Blender1"
        Me.Blender1.Size = New System.Drawing.Size(436, 1)
        Me.Blender1.TabIndex = 1982
        Me.Blender1.TabStop = False
        '
        'Blender2
        '
        Me.Blender2.BackColor = System.Drawing.Color.Silver
        Me.Blender2.Location = New System.Drawing.Point(1476, 18)
        Me.Blender2.Name = "Blender2"
        Me.Blender2.Size = New System.Drawing.Size(440, 1)
        Me.Blender2.TabIndex = 1983
        Me.Blender2.TabStop = False
        '
        'Blender3
        '
        Me.Blender3.BackColor = System.Drawing.Color.Silver
        Me.Blender3.Location = New System.Drawing.Point(889, 17)
        Me.Blender3.Name = "Blender3"
        Me.Blender3.Size = New System.Drawing.Size(142, 1)
        Me.Blender3.TabIndex = 1984
        Me.Blender3.TabStop = False
        '
        'BTN_Shopping
        '
        Me.BTN_Shopping.AutoEllipsis = True
        Me.BTN_Shopping.BackColor = System.Drawing.Color.Black
        Me.BTN_Shopping.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Shopping.ForeColor = System.Drawing.Color.White
        Me.BTN_Shopping.Location = New System.Drawing.Point(1625, 18)
        Me.BTN_Shopping.Name = "BTN_Shopping"
        Me.BTN_Shopping.Size = New System.Drawing.Size(144, 22)
        Me.BTN_Shopping.TabIndex = 1985
        Me.BTN_Shopping.Text = "SHOPPING"
        Me.BTN_Shopping.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Time
        '
        Me.TXT_Time.AutoEllipsis = True
        Me.TXT_Time.AutoSize = True
        Me.TXT_Time.BackColor = System.Drawing.Color.Black
        Me.TXT_Time.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Time.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Time.Location = New System.Drawing.Point(837, 1)
        Me.TXT_Time.Name = "TXT_Time"
        Me.TXT_Time.Size = New System.Drawing.Size(69, 26)
        Me.TXT_Time.TabIndex = 1986
        Me.TXT_Time.Text = "88:88"
        Me.TXT_Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Note
        '
        Me.POS_Note.AutoEllipsis = True
        Me.POS_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Note.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Note.ForeColor = System.Drawing.Color.Black
        Me.POS_Note.Location = New System.Drawing.Point(526, -1)
        Me.POS_Note.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Note.Name = "POS_Note"
        Me.POS_Note.Size = New System.Drawing.Size(76, 28)
        Me.POS_Note.TabIndex = 2052
        Me.POS_Note.Text = "NOTE"
        Me.POS_Note.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.POS_Note.Visible = False
        '
        'HUD_Large
        '
        Me.HUD_Large.BackColor = System.Drawing.Color.Black
        Me.HUD_Large.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HUD_Large.Image = CType(resources.GetObject("HUD_Large.Image"), System.Drawing.Image)
        Me.HUD_Large.Location = New System.Drawing.Point(501, -1)
        Me.HUD_Large.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HUD_Large.Name = "HUD_Large"
        Me.HUD_Large.Size = New System.Drawing.Size(28, 28)
        Me.HUD_Large.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.HUD_Large.TabIndex = 2051
        Me.HUD_Large.TabStop = False
        '
        'HUD_Medium
        '
        Me.HUD_Medium.BackColor = System.Drawing.Color.Black
        Me.HUD_Medium.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HUD_Medium.Image = CType(resources.GetObject("HUD_Medium.Image"), System.Drawing.Image)
        Me.HUD_Medium.Location = New System.Drawing.Point(473, -1)
        Me.HUD_Medium.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HUD_Medium.Name = "HUD_Medium"
        Me.HUD_Medium.Size = New System.Drawing.Size(28, 28)
        Me.HUD_Medium.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.HUD_Medium.TabIndex = 2050
        Me.HUD_Medium.TabStop = False
        '
        'HUD_Small
        '
        Me.HUD_Small.BackColor = System.Drawing.Color.Black
        Me.HUD_Small.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HUD_Small.Image = CType(resources.GetObject("HUD_Small.Image"), System.Drawing.Image)
        Me.HUD_Small.Location = New System.Drawing.Point(445, -1)
        Me.HUD_Small.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HUD_Small.Name = "HUD_Small"
        Me.HUD_Small.Size = New System.Drawing.Size(28, 28)
        Me.HUD_Small.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.HUD_Small.TabIndex = 2049
        Me.HUD_Small.TabStop = False
        '
        'TXT_Date
        '
        Me.TXT_Date.AutoEllipsis = True
        Me.TXT_Date.AutoSize = True
        Me.TXT_Date.BackColor = System.Drawing.Color.Black
        Me.TXT_Date.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Date.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Date.Location = New System.Drawing.Point(1038, 1)
        Me.TXT_Date.Name = "TXT_Date"
        Me.TXT_Date.Size = New System.Drawing.Size(130, 26)
        Me.TXT_Date.TabIndex = 1989
        Me.TXT_Date.Text = "00/00/0000"
        Me.TXT_Date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Note
        '
        Me.DES_Note.AutoEllipsis = True
        Me.DES_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Note.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Note.ForeColor = System.Drawing.Color.Black
        Me.DES_Note.Location = New System.Drawing.Point(1341, -6)
        Me.DES_Note.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Note.Name = "DES_Note"
        Me.DES_Note.Size = New System.Drawing.Size(72, 28)
        Me.DES_Note.TabIndex = 2100
        Me.DES_Note.Text = "NOTE"
        Me.DES_Note.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_PositionDisplay
        '
        Me.Panel_PositionDisplay.BackColor = System.Drawing.Color.Black
        Me.Panel_PositionDisplay.Location = New System.Drawing.Point(433, 15)
        Me.Panel_PositionDisplay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_PositionDisplay.Name = "Panel_PositionDisplay"
        Me.Panel_PositionDisplay.Size = New System.Drawing.Size(450, 63)
        Me.Panel_PositionDisplay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Panel_PositionDisplay.TabIndex = 2101
        Me.Panel_PositionDisplay.TabStop = False
        '
        'Panel_DestinationDisplay
        '
        Me.Panel_DestinationDisplay.BackColor = System.Drawing.Color.Black
        Me.Panel_DestinationDisplay.Location = New System.Drawing.Point(1024, 15)
        Me.Panel_DestinationDisplay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_DestinationDisplay.Name = "Panel_DestinationDisplay"
        Me.Panel_DestinationDisplay.Size = New System.Drawing.Size(450, 63)
        Me.Panel_DestinationDisplay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Panel_DestinationDisplay.TabIndex = 2102
        Me.Panel_DestinationDisplay.TabStop = False
        '
        'POS_Warning
        '
        Me.POS_Warning.AutoSize = True
        Me.POS_Warning.BackColor = System.Drawing.Color.Black
        Me.POS_Warning.Font = New System.Drawing.Font("Sintony", 10.0!)
        Me.POS_Warning.ForeColor = System.Drawing.Color.White
        Me.POS_Warning.Location = New System.Drawing.Point(440, 77)
        Me.POS_Warning.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Warning.Name = "POS_Warning"
        Me.POS_Warning.Size = New System.Drawing.Size(0, 26)
        Me.POS_Warning.TabIndex = 2103
        Me.POS_Warning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.POS_Warning.Visible = False
        '
        'POS_ClipStation
        '
        Me.POS_ClipStation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_ClipStation.Image = CType(resources.GetObject("POS_ClipStation.Image"), System.Drawing.Image)
        Me.POS_ClipStation.Location = New System.Drawing.Point(795, -6)
        Me.POS_ClipStation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.POS_ClipStation.Name = "POS_ClipStation"
        Me.POS_ClipStation.Size = New System.Drawing.Size(28, 28)
        Me.POS_ClipStation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.POS_ClipStation.TabIndex = 2114
        Me.POS_ClipStation.TabStop = False
        '
        'POS_ClipSystem
        '
        Me.POS_ClipSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_ClipSystem.Image = CType(resources.GetObject("POS_ClipSystem.Image"), System.Drawing.Image)
        Me.POS_ClipSystem.Location = New System.Drawing.Point(759, -6)
        Me.POS_ClipSystem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.POS_ClipSystem.Name = "POS_ClipSystem"
        Me.POS_ClipSystem.Size = New System.Drawing.Size(28, 28)
        Me.POS_ClipSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.POS_ClipSystem.TabIndex = 2113
        Me.POS_ClipSystem.TabStop = False
        '
        'DES_ClipStation
        '
        Me.DES_ClipStation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_ClipStation.Image = CType(resources.GetObject("DES_ClipStation.Image"), System.Drawing.Image)
        Me.DES_ClipStation.Location = New System.Drawing.Point(1153, -9)
        Me.DES_ClipStation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DES_ClipStation.Name = "DES_ClipStation"
        Me.DES_ClipStation.Size = New System.Drawing.Size(28, 28)
        Me.DES_ClipStation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DES_ClipStation.TabIndex = 2116
        Me.DES_ClipStation.TabStop = False
        '
        'DES_ClipSystem
        '
        Me.DES_ClipSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_ClipSystem.Image = CType(resources.GetObject("DES_ClipSystem.Image"), System.Drawing.Image)
        Me.DES_ClipSystem.Location = New System.Drawing.Point(1117, -9)
        Me.DES_ClipSystem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DES_ClipSystem.Name = "DES_ClipSystem"
        Me.DES_ClipSystem.Size = New System.Drawing.Size(28, 28)
        Me.DES_ClipSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DES_ClipSystem.TabIndex = 2115
        Me.DES_ClipSystem.TabStop = False
        '
        'TXT_Fuel
        '
        Me.TXT_Fuel.AutoEllipsis = True
        Me.TXT_Fuel.BackColor = System.Drawing.Color.Black
        Me.TXT_Fuel.Font = New System.Drawing.Font("Sintony", 8.999999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Fuel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Fuel.Location = New System.Drawing.Point(1381, -6)
        Me.TXT_Fuel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Fuel.Name = "TXT_Fuel"
        Me.TXT_Fuel.Size = New System.Drawing.Size(64, 28)
        Me.TXT_Fuel.TabIndex = 2118
        Me.TXT_Fuel.Text = "- - -"
        Me.TXT_Fuel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PIC_Fuel
        '
        Me.PIC_Fuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_Fuel.Image = CType(resources.GetObject("PIC_Fuel.Image"), System.Drawing.Image)
        Me.PIC_Fuel.Location = New System.Drawing.Point(1446, -6)
        Me.PIC_Fuel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Fuel.Name = "PIC_Fuel"
        Me.PIC_Fuel.Size = New System.Drawing.Size(28, 28)
        Me.PIC_Fuel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC_Fuel.TabIndex = 2119
        Me.PIC_Fuel.TabStop = False
        '
        'Panel_Classic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(14.0!, 31.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1920, 207)
        Me.Controls.Add(Me.PIC_Fuel)
        Me.Controls.Add(Me.TXT_Fuel)
        Me.Controls.Add(Me.DES_TopLine)
        Me.Controls.Add(Me.DES_ClipStation)
        Me.Controls.Add(Me.DES_ClipSystem)
        Me.Controls.Add(Me.POS_TopLine)
        Me.Controls.Add(Me.POS_ClipStation)
        Me.Controls.Add(Me.POS_ClipSystem)
        Me.Controls.Add(Me.TXT_Route)
        Me.Controls.Add(Me.Menu_POS_BotLine)
        Me.Controls.Add(Me.BTN_DB_Option2)
        Me.Controls.Add(Me.BTN_DB_Option1)
        Me.Controls.Add(Me.POS_Warning)
        Me.Controls.Add(Me.DES_Note)
        Me.Controls.Add(Me.POS_Note)
        Me.Controls.Add(Me.TXT_Date)
        Me.Controls.Add(Me.TXT_Standby)
        Me.Controls.Add(Me.TXT_Time)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Blender3)
        Me.Controls.Add(Me.Blender2)
        Me.Controls.Add(Me.Blender1)
        Me.Controls.Add(Me.Menu_Routes_BotLine)
        Me.Controls.Add(Me.Menu_Routes_TopLine)
        Me.Controls.Add(Me.Menu_Commodities_BotLine)
        Me.Controls.Add(Me.Menu_Commodities_TopLine)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.BTN_Missions_BotLine)
        Me.Controls.Add(Me.BTN_Missions_TopLine)
        Me.Controls.Add(Me.BTN_EDMC_BotLine)
        Me.Controls.Add(Me.BTN_EDMC_TopLine)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Menu_POS_TopLine)
        Me.Controls.Add(Me.Menu_Database_BotLine)
        Me.Controls.Add(Me.Menu_Database_TopLine)
        Me.Controls.Add(Me.Menu_Control_BotLine)
        Me.Controls.Add(Me.Menu_Control_Topline)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DES_BottomLine)
        Me.Controls.Add(Me.POS_BottomLine)
        Me.Controls.Add(Me.BTN_Missions)
        Me.Controls.Add(Me.BTN_Factions)
        Me.Controls.Add(Me.BTN_Notes)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.BTN_Options)
        Me.Controls.Add(Me.BTN_Panel)
        Me.Controls.Add(Me.BTN_DB_Locations)
        Me.Controls.Add(Me.BTN_ShipDestination_Mode)
        Me.Controls.Add(Me.POS_State)
        Me.Controls.Add(Me.BTN_Routes)
        Me.Controls.Add(Me.BTN_Scan)
        Me.Controls.Add(Me.BTN_View)
        Me.Controls.Add(Me.BTN_DB_Wares)
        Me.Controls.Add(Me.BTN_DB_Stations)
        Me.Controls.Add(Me.BTN_Cartography)
        Me.Controls.Add(Me.BTN_Navigation)
        Me.Controls.Add(Me.BTN_Trade)
        Me.Controls.Add(Me.BTN_Planner)
        Me.Controls.Add(Me.BTN_Finder)
        Me.Controls.Add(Me.BTN_Commodities)
        Me.Controls.Add(Me.BTN_Database)
        Me.Controls.Add(Me.BTN_Personal)
        Me.Controls.Add(Me.BTN_EDMC)
        Me.Controls.Add(Me.BTN_Quit)
        Me.Controls.Add(Me.BTN_Shopping)
        Me.Controls.Add(Me.Panel_PositionDisplay)
        Me.Controls.Add(Me.Panel_DestinationDisplay)
        Me.Controls.Add(Me.HUD_Large)
        Me.Controls.Add(Me.HUD_Medium)
        Me.Controls.Add(Me.HUD_Small)
        Me.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Panel_Classic"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "1920; 207"
        Me.Text = "VELRELIN MAIN UI"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Silver
        CType(Me.Blender1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Blender2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Blender3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HUD_Large, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HUD_Medium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HUD_Small, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel_PositionDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel_DestinationDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_ClipStation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_ClipSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_ClipStation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_ClipSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Fuel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
