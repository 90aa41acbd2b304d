<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Panel_Classic_bottom
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BTN_Routes = New System.Windows.Forms.Label()
        Me.TXT_Route = New System.Windows.Forms.Label()
        Me.BTN_EDMC = New System.Windows.Forms.Label()
        Me.BTN_Control = New System.Windows.Forms.Label()
        Me.BTN_ShipDestination_Mode = New System.Windows.Forms.Label()
        Me.BTN_Scan = New System.Windows.Forms.Label()
        Me.BTN_View = New System.Windows.Forms.Label()
        Me.BTN_DB_Wares = New System.Windows.Forms.Label()
        Me.BTN_DB_Stations = New System.Windows.Forms.Label()
        Me.POS_State = New System.Windows.Forms.Label()
        Me.BTN_Cartography = New System.Windows.Forms.Label()
        Me.BTN_Navigation = New System.Windows.Forms.Label()
        Me.BTN_Trade = New System.Windows.Forms.Label()
        Me.BTN_Planner = New System.Windows.Forms.Label()
        Me.BTN_Finder = New System.Windows.Forms.Label()
        Me.BTN_Commodities = New System.Windows.Forms.Label()
        Me.BTN_Database = New System.Windows.Forms.Label()
        Me.BTN_Personal = New System.Windows.Forms.Label()
        Me.BTN_Panel = New System.Windows.Forms.Label()
        Me.BTN_Quit = New System.Windows.Forms.Label()
        Me.BTN_Options = New System.Windows.Forms.Label()
        Me.BTN_DB_Locations = New System.Windows.Forms.Label()
        Me.BTN_DB_Option2 = New System.Windows.Forms.Label()
        Me.BTN_DB_Option1 = New System.Windows.Forms.Label()
        Me.TXT_Standby = New System.Windows.Forms.Label()
        Me.BTN_Notes = New System.Windows.Forms.Label()
        Me.BTN_Factions = New System.Windows.Forms.Label()
        Me.BTN_Missions = New System.Windows.Forms.Label()
        Me.POS_TopLine = New System.Windows.Forms.Label()
        Me.POS_BottomLine = New System.Windows.Forms.Label()
        Me.DES_TopLine = New System.Windows.Forms.Label()
        Me.DES_BottomLine = New System.Windows.Forms.Label()
        Me.Menu_POS_BotLine = New System.Windows.Forms.Label()
        Me.Menu_POS_TopLine = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Menu_Database_BotLine = New System.Windows.Forms.Label()
        Me.Menu_Database_TopLine = New System.Windows.Forms.Label()
        Me.Menu_Control_BotLine = New System.Windows.Forms.Label()
        Me.Menu_Control_Topline = New System.Windows.Forms.Label()
        Me.BTN_Missions_BotLine = New System.Windows.Forms.Label()
        Me.BTN_Missions_TopLine = New System.Windows.Forms.Label()
        Me.BTN_EDMC_BotLine = New System.Windows.Forms.Label()
        Me.BTN_EDMC_TopLine = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Menu_Routes_BotLine = New System.Windows.Forms.Label()
        Me.Menu_Routes_TopLine = New System.Windows.Forms.Label()
        Me.Menu_Commodities_BotLine = New System.Windows.Forms.Label()
        Me.Menu_Commodities_TopLine = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Blender3 = New System.Windows.Forms.PictureBox()
        Me.Blender2 = New System.Windows.Forms.PictureBox()
        Me.Blender1 = New System.Windows.Forms.PictureBox()
        Me.BTN_Shopping = New System.Windows.Forms.Label()
        Me.TXT_Time = New System.Windows.Forms.Label()
        Me.TXT_Date = New System.Windows.Forms.Label()
        Me.POS_Note = New System.Windows.Forms.Label()
        Me.HUD_Large = New System.Windows.Forms.PictureBox()
        Me.HUD_Medium = New System.Windows.Forms.PictureBox()
        Me.HUD_Small = New System.Windows.Forms.PictureBox()
        Me.POS_Warning = New System.Windows.Forms.Label()
        Me.Panel_PositionDisplay = New System.Windows.Forms.PictureBox()
        Me.Panel_DestinationDisplay = New System.Windows.Forms.PictureBox()
        Me.DES_Note = New System.Windows.Forms.Label()
        Me.POS_ClipStation = New System.Windows.Forms.PictureBox()
        Me.POS_ClipSystem = New System.Windows.Forms.PictureBox()
        Me.DES_ClipStation = New System.Windows.Forms.PictureBox()
        Me.DES_ClipSystem = New System.Windows.Forms.PictureBox()
        Me.TXT_Fuel = New System.Windows.Forms.Label()
        Me.PIC_Fuel = New System.Windows.Forms.PictureBox()
        CType(Me.Blender3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Blender2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Blender1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BTN_Routes
        '
        Me.BTN_Routes.BackColor = System.Drawing.Color.Black
        Me.BTN_Routes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Routes.ForeColor = System.Drawing.Color.White
        Me.BTN_Routes.Location = New System.Drawing.Point(2664, 249)
        Me.BTN_Routes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Routes.Name = "BTN_Routes"
        Me.BTN_Routes.Size = New System.Drawing.Size(210, 34)
        Me.BTN_Routes.TabIndex = 465
        Me.BTN_Routes.Text = "ROUTES"
        Me.BTN_Routes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Route
        '
        Me.TXT_Route.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Route.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Route.ForeColor = System.Drawing.Color.Black
        Me.TXT_Route.Location = New System.Drawing.Point(1336, 225)
        Me.TXT_Route.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Route.Name = "TXT_Route"
        Me.TXT_Route.Size = New System.Drawing.Size(207, 25)
        Me.TXT_Route.TabIndex = 455
        Me.TXT_Route.Text = "ROUTE ACTIVE"
        Me.TXT_Route.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_Route.Visible = False
        '
        'BTN_EDMC
        '
        Me.BTN_EDMC.BackColor = System.Drawing.Color.Black
        Me.BTN_EDMC.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EDMC.ForeColor = System.Drawing.Color.White
        Me.BTN_EDMC.Location = New System.Drawing.Point(1336, 188)
        Me.BTN_EDMC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_EDMC.Name = "BTN_EDMC"
        Me.BTN_EDMC.Size = New System.Drawing.Size(207, 34)
        Me.BTN_EDMC.TabIndex = 464
        Me.BTN_EDMC.Text = "CONNECT"
        Me.BTN_EDMC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_EDMC.Visible = False
        '
        'BTN_Control
        '
        Me.BTN_Control.BackColor = System.Drawing.Color.Black
        Me.BTN_Control.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Control.ForeColor = System.Drawing.Color.White
        Me.BTN_Control.Location = New System.Drawing.Point(0, 251)
        Me.BTN_Control.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(216, 34)
        Me.BTN_Control.TabIndex = 424
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ShipDestination_Mode
        '
        Me.BTN_ShipDestination_Mode.BackColor = System.Drawing.Color.Black
        Me.BTN_ShipDestination_Mode.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ShipDestination_Mode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ShipDestination_Mode.Location = New System.Drawing.Point(1768, 285)
        Me.BTN_ShipDestination_Mode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ShipDestination_Mode.Name = "BTN_ShipDestination_Mode"
        Me.BTN_ShipDestination_Mode.Size = New System.Drawing.Size(230, 28)
        Me.BTN_ShipDestination_Mode.TabIndex = 450
        Me.BTN_ShipDestination_Mode.Text = "AUTO-DESTINATION"
        Me.BTN_ShipDestination_Mode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Scan
        '
        Me.BTN_Scan.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Scan.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Scan.ForeColor = System.Drawing.Color.White
        Me.BTN_Scan.Location = New System.Drawing.Point(2439, 126)
        Me.BTN_Scan.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Scan.Name = "BTN_Scan"
        Me.BTN_Scan.Size = New System.Drawing.Size(216, 34)
        Me.BTN_Scan.TabIndex = 444
        Me.BTN_Scan.Text = "SCAN"
        Me.BTN_Scan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Scan.Visible = False
        '
        'BTN_View
        '
        Me.BTN_View.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_View.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_View.ForeColor = System.Drawing.Color.White
        Me.BTN_View.Location = New System.Drawing.Point(2439, 68)
        Me.BTN_View.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_View.Name = "BTN_View"
        Me.BTN_View.Size = New System.Drawing.Size(216, 34)
        Me.BTN_View.TabIndex = 443
        Me.BTN_View.Text = "VIEW"
        Me.BTN_View.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_View.Visible = False
        '
        'BTN_DB_Wares
        '
        Me.BTN_DB_Wares.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Wares.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Wares.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Wares.Location = New System.Drawing.Point(225, 126)
        Me.BTN_DB_Wares.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_DB_Wares.Name = "BTN_DB_Wares"
        Me.BTN_DB_Wares.Size = New System.Drawing.Size(216, 34)
        Me.BTN_DB_Wares.TabIndex = 440
        Me.BTN_DB_Wares.Text = "WARES"
        Me.BTN_DB_Wares.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_DB_Wares.Visible = False
        '
        'BTN_DB_Stations
        '
        Me.BTN_DB_Stations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Stations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Stations.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Stations.Location = New System.Drawing.Point(225, 3)
        Me.BTN_DB_Stations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_DB_Stations.Name = "BTN_DB_Stations"
        Me.BTN_DB_Stations.Size = New System.Drawing.Size(216, 34)
        Me.BTN_DB_Stations.TabIndex = 439
        Me.BTN_DB_Stations.Text = "MARKETS"
        Me.BTN_DB_Stations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_DB_Stations.Visible = False
        '
        'POS_State
        '
        Me.POS_State.BackColor = System.Drawing.Color.Black
        Me.POS_State.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_State.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_State.Location = New System.Drawing.Point(884, 285)
        Me.POS_State.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_State.Name = "POS_State"
        Me.POS_State.Size = New System.Drawing.Size(225, 28)
        Me.POS_State.TabIndex = 432
        Me.POS_State.Text = "CURRENT POSITION"
        Me.POS_State.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Cartography
        '
        Me.BTN_Cartography.BackColor = System.Drawing.Color.Black
        Me.BTN_Cartography.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Cartography.ForeColor = System.Drawing.Color.White
        Me.BTN_Cartography.Location = New System.Drawing.Point(450, 249)
        Me.BTN_Cartography.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Cartography.Name = "BTN_Cartography"
        Me.BTN_Cartography.Size = New System.Drawing.Size(216, 34)
        Me.BTN_Cartography.TabIndex = 438
        Me.BTN_Cartography.Text = "CARTOGRAPHY"
        Me.BTN_Cartography.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Cartography.Visible = False
        '
        'BTN_Navigation
        '
        Me.BTN_Navigation.BackColor = System.Drawing.Color.Black
        Me.BTN_Navigation.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Navigation.ForeColor = System.Drawing.Color.White
        Me.BTN_Navigation.Location = New System.Drawing.Point(225, 249)
        Me.BTN_Navigation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Navigation.Name = "BTN_Navigation"
        Me.BTN_Navigation.Size = New System.Drawing.Size(207, 34)
        Me.BTN_Navigation.TabIndex = 437
        Me.BTN_Navigation.Text = "NAVIGATION"
        Me.BTN_Navigation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Trade
        '
        Me.BTN_Trade.BackColor = System.Drawing.Color.Black
        Me.BTN_Trade.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Trade.ForeColor = System.Drawing.Color.White
        Me.BTN_Trade.Location = New System.Drawing.Point(1336, 249)
        Me.BTN_Trade.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Trade.Name = "BTN_Trade"
        Me.BTN_Trade.Size = New System.Drawing.Size(207, 34)
        Me.BTN_Trade.TabIndex = 436
        Me.BTN_Trade.Text = "TRADE"
        Me.BTN_Trade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Planner
        '
        Me.BTN_Planner.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Planner.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Planner.ForeColor = System.Drawing.Color.White
        Me.BTN_Planner.Location = New System.Drawing.Point(2664, 188)
        Me.BTN_Planner.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Planner.Name = "BTN_Planner"
        Me.BTN_Planner.Size = New System.Drawing.Size(210, 34)
        Me.BTN_Planner.TabIndex = 435
        Me.BTN_Planner.Text = "PLANNER"
        Me.BTN_Planner.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Finder
        '
        Me.BTN_Finder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Finder.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Finder.ForeColor = System.Drawing.Color.White
        Me.BTN_Finder.Location = New System.Drawing.Point(2664, 129)
        Me.BTN_Finder.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Finder.Name = "BTN_Finder"
        Me.BTN_Finder.Size = New System.Drawing.Size(210, 34)
        Me.BTN_Finder.TabIndex = 434
        Me.BTN_Finder.Text = "FINDER"
        Me.BTN_Finder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Commodities
        '
        Me.BTN_Commodities.BackColor = System.Drawing.Color.Black
        Me.BTN_Commodities.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Commodities.ForeColor = System.Drawing.Color.White
        Me.BTN_Commodities.Location = New System.Drawing.Point(2439, 188)
        Me.BTN_Commodities.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Commodities.Name = "BTN_Commodities"
        Me.BTN_Commodities.Size = New System.Drawing.Size(216, 34)
        Me.BTN_Commodities.TabIndex = 433
        Me.BTN_Commodities.Text = "COMMODITIES"
        Me.BTN_Commodities.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Database
        '
        Me.BTN_Database.BackColor = System.Drawing.Color.Black
        Me.BTN_Database.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Database.ForeColor = System.Drawing.Color.White
        Me.BTN_Database.Location = New System.Drawing.Point(225, 188)
        Me.BTN_Database.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Database.Name = "BTN_Database"
        Me.BTN_Database.Size = New System.Drawing.Size(216, 34)
        Me.BTN_Database.TabIndex = 426
        Me.BTN_Database.Text = "DATABASE"
        Me.BTN_Database.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Personal
        '
        Me.BTN_Personal.BackColor = System.Drawing.Color.Black
        Me.BTN_Personal.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Personal.ForeColor = System.Drawing.Color.White
        Me.BTN_Personal.Location = New System.Drawing.Point(2223, 249)
        Me.BTN_Personal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Personal.Name = "BTN_Personal"
        Me.BTN_Personal.Size = New System.Drawing.Size(207, 34)
        Me.BTN_Personal.TabIndex = 425
        Me.BTN_Personal.Text = "PERSONAL"
        Me.BTN_Personal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Panel
        '
        Me.BTN_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Panel.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Panel.ForeColor = System.Drawing.Color.White
        Me.BTN_Panel.Location = New System.Drawing.Point(0, 126)
        Me.BTN_Panel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Panel.Name = "BTN_Panel"
        Me.BTN_Panel.Size = New System.Drawing.Size(216, 34)
        Me.BTN_Panel.TabIndex = 463
        Me.BTN_Panel.Text = "PANEL"
        Me.BTN_Panel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Panel.Visible = False
        '
        'BTN_Quit
        '
        Me.BTN_Quit.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Quit.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Quit.ForeColor = System.Drawing.Color.White
        Me.BTN_Quit.Location = New System.Drawing.Point(0, 188)
        Me.BTN_Quit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Quit.Name = "BTN_Quit"
        Me.BTN_Quit.Size = New System.Drawing.Size(216, 34)
        Me.BTN_Quit.TabIndex = 442
        Me.BTN_Quit.Text = "QUIT"
        Me.BTN_Quit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Quit.Visible = False
        '
        'BTN_Options
        '
        Me.BTN_Options.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Options.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Options.ForeColor = System.Drawing.Color.White
        Me.BTN_Options.Location = New System.Drawing.Point(0, 65)
        Me.BTN_Options.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Options.Name = "BTN_Options"
        Me.BTN_Options.Size = New System.Drawing.Size(216, 34)
        Me.BTN_Options.TabIndex = 441
        Me.BTN_Options.Text = "OPTIONS"
        Me.BTN_Options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Options.Visible = False
        '
        'BTN_DB_Locations
        '
        Me.BTN_DB_Locations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Locations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Locations.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Locations.Location = New System.Drawing.Point(225, 65)
        Me.BTN_DB_Locations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_DB_Locations.Name = "BTN_DB_Locations"
        Me.BTN_DB_Locations.Size = New System.Drawing.Size(216, 34)
        Me.BTN_DB_Locations.TabIndex = 466
        Me.BTN_DB_Locations.Text = "LOCATIONS"
        Me.BTN_DB_Locations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_DB_Locations.Visible = False
        '
        'BTN_DB_Option2
        '
        Me.BTN_DB_Option2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Option2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Option2.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Option2.Location = New System.Drawing.Point(1012, 126)
        Me.BTN_DB_Option2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_DB_Option2.Name = "BTN_DB_Option2"
        Me.BTN_DB_Option2.Size = New System.Drawing.Size(312, 34)
        Me.BTN_DB_Option2.TabIndex = 468
        Me.BTN_DB_Option2.Text = "ADD LOCATION"
        Me.BTN_DB_Option2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_DB_Option1
        '
        Me.BTN_DB_Option1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Option1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Option1.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Option1.Location = New System.Drawing.Point(670, 126)
        Me.BTN_DB_Option1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_DB_Option1.Name = "BTN_DB_Option1"
        Me.BTN_DB_Option1.Size = New System.Drawing.Size(312, 34)
        Me.BTN_DB_Option1.TabIndex = 467
        Me.BTN_DB_Option1.Text = "ADD MARKET"
        Me.BTN_DB_Option1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Standby
        '
        Me.TXT_Standby.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Standby.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Standby.ForeColor = System.Drawing.Color.Black
        Me.TXT_Standby.Location = New System.Drawing.Point(1336, 289)
        Me.TXT_Standby.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Standby.Name = "TXT_Standby"
        Me.TXT_Standby.Size = New System.Drawing.Size(207, 25)
        Me.TXT_Standby.TabIndex = 471
        Me.TXT_Standby.Text = "PLEASE WAIT"
        Me.TXT_Standby.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Notes
        '
        Me.BTN_Notes.BackColor = System.Drawing.Color.Black
        Me.BTN_Notes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Notes.ForeColor = System.Drawing.Color.White
        Me.BTN_Notes.Location = New System.Drawing.Point(2223, 188)
        Me.BTN_Notes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Notes.Name = "BTN_Notes"
        Me.BTN_Notes.Size = New System.Drawing.Size(207, 34)
        Me.BTN_Notes.TabIndex = 473
        Me.BTN_Notes.Text = "NOTES"
        Me.BTN_Notes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Factions
        '
        Me.BTN_Factions.BackColor = System.Drawing.Color.Black
        Me.BTN_Factions.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Factions.ForeColor = System.Drawing.Color.White
        Me.BTN_Factions.Location = New System.Drawing.Point(450, 188)
        Me.BTN_Factions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Factions.Name = "BTN_Factions"
        Me.BTN_Factions.Size = New System.Drawing.Size(216, 34)
        Me.BTN_Factions.TabIndex = 475
        Me.BTN_Factions.Text = "FACTIONS"
        Me.BTN_Factions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Missions
        '
        Me.BTN_Missions.BackColor = System.Drawing.Color.Black
        Me.BTN_Missions.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Missions.ForeColor = System.Drawing.Color.White
        Me.BTN_Missions.Location = New System.Drawing.Point(1336, 126)
        Me.BTN_Missions.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Missions.Name = "BTN_Missions"
        Me.BTN_Missions.Size = New System.Drawing.Size(207, 34)
        Me.BTN_Missions.TabIndex = 1791
        Me.BTN_Missions.Text = "MISSIONS"
        Me.BTN_Missions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_TopLine
        '
        Me.POS_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TopLine.ForeColor = System.Drawing.Color.Black
        Me.POS_TopLine.Location = New System.Drawing.Point(670, 188)
        Me.POS_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.POS_TopLine.Name = "POS_TopLine"
        Me.POS_TopLine.Size = New System.Drawing.Size(654, 2)
        Me.POS_TopLine.TabIndex = 1918
        Me.POS_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_BottomLine
        '
        Me.POS_BottomLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_BottomLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_BottomLine.ForeColor = System.Drawing.Color.Black
        Me.POS_BottomLine.Location = New System.Drawing.Point(670, 282)
        Me.POS_BottomLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.POS_BottomLine.Name = "POS_BottomLine"
        Me.POS_BottomLine.Size = New System.Drawing.Size(654, 5)
        Me.POS_BottomLine.TabIndex = 1917
        Me.POS_BottomLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_TopLine
        '
        Me.DES_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TopLine.ForeColor = System.Drawing.Color.Black
        Me.DES_TopLine.Location = New System.Drawing.Point(1556, 188)
        Me.DES_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.DES_TopLine.Name = "DES_TopLine"
        Me.DES_TopLine.Size = New System.Drawing.Size(654, 2)
        Me.DES_TopLine.TabIndex = 1920
        Me.DES_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_BottomLine
        '
        Me.DES_BottomLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_BottomLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_BottomLine.ForeColor = System.Drawing.Color.Black
        Me.DES_BottomLine.Location = New System.Drawing.Point(1556, 282)
        Me.DES_BottomLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.DES_BottomLine.Name = "DES_BottomLine"
        Me.DES_BottomLine.Size = New System.Drawing.Size(654, 5)
        Me.DES_BottomLine.TabIndex = 1919
        Me.DES_BottomLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_POS_BotLine
        '
        Me.Menu_POS_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_POS_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_POS_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_POS_BotLine.Location = New System.Drawing.Point(670, 160)
        Me.Menu_POS_BotLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_POS_BotLine.Name = "Menu_POS_BotLine"
        Me.Menu_POS_BotLine.Size = New System.Drawing.Size(654, 3)
        Me.Menu_POS_BotLine.TabIndex = 1942
        Me.Menu_POS_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_POS_TopLine
        '
        Me.Menu_POS_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_POS_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_POS_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_POS_TopLine.Location = New System.Drawing.Point(670, 126)
        Me.Menu_POS_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_POS_TopLine.Name = "Menu_POS_TopLine"
        Me.Menu_POS_TopLine.Size = New System.Drawing.Size(654, 2)
        Me.Menu_POS_TopLine.TabIndex = 1941
        Me.Menu_POS_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(225, 222)
        Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(432, 3)
        Me.Label10.TabIndex = 1946
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(225, 188)
        Me.Label11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(432, 2)
        Me.Label11.TabIndex = 1945
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(0, 283)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(657, 3)
        Me.Label5.TabIndex = 1944
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(0, 249)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(657, 2)
        Me.Label4.TabIndex = 1943
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Database_BotLine
        '
        Me.Menu_Database_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Database_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Database_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Database_BotLine.Location = New System.Drawing.Point(224, 160)
        Me.Menu_Database_BotLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Database_BotLine.Name = "Menu_Database_BotLine"
        Me.Menu_Database_BotLine.Size = New System.Drawing.Size(216, 3)
        Me.Menu_Database_BotLine.TabIndex = 1950
        Me.Menu_Database_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Database_TopLine
        '
        Me.Menu_Database_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Database_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Database_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Database_TopLine.Location = New System.Drawing.Point(224, 3)
        Me.Menu_Database_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Database_TopLine.Name = "Menu_Database_TopLine"
        Me.Menu_Database_TopLine.Size = New System.Drawing.Size(216, 2)
        Me.Menu_Database_TopLine.TabIndex = 1949
        Me.Menu_Database_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Control_BotLine
        '
        Me.Menu_Control_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Control_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Control_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Control_BotLine.Location = New System.Drawing.Point(0, 222)
        Me.Menu_Control_BotLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Control_BotLine.Name = "Menu_Control_BotLine"
        Me.Menu_Control_BotLine.Size = New System.Drawing.Size(216, 3)
        Me.Menu_Control_BotLine.TabIndex = 1948
        Me.Menu_Control_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Control_Topline
        '
        Me.Menu_Control_Topline.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Control_Topline.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Control_Topline.ForeColor = System.Drawing.Color.Black
        Me.Menu_Control_Topline.Location = New System.Drawing.Point(0, 65)
        Me.Menu_Control_Topline.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Control_Topline.Name = "Menu_Control_Topline"
        Me.Menu_Control_Topline.Size = New System.Drawing.Size(216, 2)
        Me.Menu_Control_Topline.TabIndex = 1947
        Me.Menu_Control_Topline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Missions_BotLine
        '
        Me.BTN_Missions_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Missions_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Missions_BotLine.ForeColor = System.Drawing.Color.Black
        Me.BTN_Missions_BotLine.Location = New System.Drawing.Point(1336, 160)
        Me.BTN_Missions_BotLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Missions_BotLine.Name = "BTN_Missions_BotLine"
        Me.BTN_Missions_BotLine.Size = New System.Drawing.Size(207, 3)
        Me.BTN_Missions_BotLine.TabIndex = 1956
        Me.BTN_Missions_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Missions_TopLine
        '
        Me.BTN_Missions_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Missions_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Missions_TopLine.ForeColor = System.Drawing.Color.Black
        Me.BTN_Missions_TopLine.Location = New System.Drawing.Point(1336, 126)
        Me.BTN_Missions_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Missions_TopLine.Name = "BTN_Missions_TopLine"
        Me.BTN_Missions_TopLine.Size = New System.Drawing.Size(207, 2)
        Me.BTN_Missions_TopLine.TabIndex = 1955
        Me.BTN_Missions_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_EDMC_BotLine
        '
        Me.BTN_EDMC_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_EDMC_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EDMC_BotLine.ForeColor = System.Drawing.Color.Black
        Me.BTN_EDMC_BotLine.Location = New System.Drawing.Point(1336, 222)
        Me.BTN_EDMC_BotLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_EDMC_BotLine.Name = "BTN_EDMC_BotLine"
        Me.BTN_EDMC_BotLine.Size = New System.Drawing.Size(207, 3)
        Me.BTN_EDMC_BotLine.TabIndex = 1954
        Me.BTN_EDMC_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_EDMC_BotLine.Visible = False
        '
        'BTN_EDMC_TopLine
        '
        Me.BTN_EDMC_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_EDMC_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EDMC_TopLine.ForeColor = System.Drawing.Color.Black
        Me.BTN_EDMC_TopLine.Location = New System.Drawing.Point(1336, 188)
        Me.BTN_EDMC_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_EDMC_TopLine.Name = "BTN_EDMC_TopLine"
        Me.BTN_EDMC_TopLine.Size = New System.Drawing.Size(207, 2)
        Me.BTN_EDMC_TopLine.TabIndex = 1953
        Me.BTN_EDMC_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_EDMC_TopLine.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(1336, 283)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(207, 3)
        Me.Label6.TabIndex = 1952
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(1336, 249)
        Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(207, 2)
        Me.Label7.TabIndex = 1951
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Routes_BotLine
        '
        Me.Menu_Routes_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Routes_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Routes_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Routes_BotLine.Location = New System.Drawing.Point(2664, 222)
        Me.Menu_Routes_BotLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Routes_BotLine.Name = "Menu_Routes_BotLine"
        Me.Menu_Routes_BotLine.Size = New System.Drawing.Size(210, 3)
        Me.Menu_Routes_BotLine.TabIndex = 1976
        Me.Menu_Routes_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Routes_TopLine
        '
        Me.Menu_Routes_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Routes_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Routes_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Routes_TopLine.Location = New System.Drawing.Point(2664, 126)
        Me.Menu_Routes_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Routes_TopLine.Name = "Menu_Routes_TopLine"
        Me.Menu_Routes_TopLine.Size = New System.Drawing.Size(210, 2)
        Me.Menu_Routes_TopLine.TabIndex = 1975
        Me.Menu_Routes_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Menu_Routes_TopLine.Visible = False
        '
        'Menu_Commodities_BotLine
        '
        Me.Menu_Commodities_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Commodities_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Commodities_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Commodities_BotLine.Location = New System.Drawing.Point(2439, 160)
        Me.Menu_Commodities_BotLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Commodities_BotLine.Name = "Menu_Commodities_BotLine"
        Me.Menu_Commodities_BotLine.Size = New System.Drawing.Size(216, 3)
        Me.Menu_Commodities_BotLine.TabIndex = 1974
        Me.Menu_Commodities_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Commodities_TopLine
        '
        Me.Menu_Commodities_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Commodities_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Commodities_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Commodities_TopLine.Location = New System.Drawing.Point(2439, 68)
        Me.Menu_Commodities_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Commodities_TopLine.Name = "Menu_Commodities_TopLine"
        Me.Menu_Commodities_TopLine.Size = New System.Drawing.Size(216, 2)
        Me.Menu_Commodities_TopLine.TabIndex = 1973
        Me.Menu_Commodities_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Menu_Commodities_TopLine.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(2223, 222)
        Me.Label12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(432, 3)
        Me.Label12.TabIndex = 1972
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(2223, 188)
        Me.Label13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(432, 2)
        Me.Label13.TabIndex = 1971
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label13.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(2223, 283)
        Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(651, 3)
        Me.Label8.TabIndex = 1970
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(2223, 249)
        Me.Label9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(651, 2)
        Me.Label9.TabIndex = 1969
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Blender3
        '
        Me.Blender3.BackColor = System.Drawing.Color.Silver
        Me.Blender3.Location = New System.Drawing.Point(1334, 123)
        Me.Blender3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Blender3.Name = "Blender3"
        Me.Blender3.Size = New System.Drawing.Size(213, 2)
        Me.Blender3.TabIndex = 1986
        Me.Blender3.TabStop = False
        '
        'Blender2
        '
        Me.Blender2.BackColor = System.Drawing.Color.Silver
        Me.Blender2.Location = New System.Drawing.Point(2217, 46)
        Me.Blender2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Blender2.Name = "Blender2"
        Me.Blender2.Size = New System.Drawing.Size(660, 2)
        Me.Blender2.TabIndex = 1985
        Me.Blender2.TabStop = False
        '
        'Blender1
        '
        Me.Blender1.BackColor = System.Drawing.Color.Silver
        Me.Blender1.Location = New System.Drawing.Point(0, 46)
        Me.Blender1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Blender1.Name = "Blender1"
        Me.Blender1.Size = New System.Drawing.Size(666, 2)
        Me.Blender1.TabIndex = 1984
        Me.Blender1.TabStop = False
        '
        'BTN_Shopping
        '
        Me.BTN_Shopping.BackColor = System.Drawing.Color.Black
        Me.BTN_Shopping.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Shopping.ForeColor = System.Drawing.Color.White
        Me.BTN_Shopping.Location = New System.Drawing.Point(2439, 249)
        Me.BTN_Shopping.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Shopping.Name = "BTN_Shopping"
        Me.BTN_Shopping.Size = New System.Drawing.Size(216, 34)
        Me.BTN_Shopping.TabIndex = 1987
        Me.BTN_Shopping.Text = "SHOPPING"
        Me.BTN_Shopping.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Time
        '
        Me.TXT_Time.AutoEllipsis = True
        Me.TXT_Time.BackColor = System.Drawing.Color.Black
        Me.TXT_Time.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Time.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Time.Location = New System.Drawing.Point(1250, 286)
        Me.TXT_Time.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Time.Name = "TXT_Time"
        Me.TXT_Time.Size = New System.Drawing.Size(75, 26)
        Me.TXT_Time.TabIndex = 1988
        Me.TXT_Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Date
        '
        Me.TXT_Date.AutoEllipsis = True
        Me.TXT_Date.AutoSize = True
        Me.TXT_Date.BackColor = System.Drawing.Color.Black
        Me.TXT_Date.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Date.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Date.Location = New System.Drawing.Point(1556, 286)
        Me.TXT_Date.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Date.Name = "TXT_Date"
        Me.TXT_Date.Size = New System.Drawing.Size(130, 26)
        Me.TXT_Date.TabIndex = 1990
        Me.TXT_Date.Text = "00/00/0000"
        Me.TXT_Date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Note
        '
        Me.POS_Note.AutoEllipsis = True
        Me.POS_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Note.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Note.ForeColor = System.Drawing.Color.Black
        Me.POS_Note.Location = New System.Drawing.Point(762, 285)
        Me.POS_Note.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Note.Name = "POS_Note"
        Me.POS_Note.Size = New System.Drawing.Size(116, 28)
        Me.POS_Note.TabIndex = 2053
        Me.POS_Note.Text = "NOTE"
        Me.POS_Note.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HUD_Large
        '
        Me.HUD_Large.BackColor = System.Drawing.Color.Black
        Me.HUD_Large.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HUD_Large.Location = New System.Drawing.Point(726, 288)
        Me.HUD_Large.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HUD_Large.Name = "HUD_Large"
        Me.HUD_Large.Size = New System.Drawing.Size(28, 28)
        Me.HUD_Large.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.HUD_Large.TabIndex = 2052
        Me.HUD_Large.TabStop = False
        '
        'HUD_Medium
        '
        Me.HUD_Medium.BackColor = System.Drawing.Color.Black
        Me.HUD_Medium.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HUD_Medium.Location = New System.Drawing.Point(698, 288)
        Me.HUD_Medium.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HUD_Medium.Name = "HUD_Medium"
        Me.HUD_Medium.Size = New System.Drawing.Size(28, 28)
        Me.HUD_Medium.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.HUD_Medium.TabIndex = 2051
        Me.HUD_Medium.TabStop = False
        '
        'HUD_Small
        '
        Me.HUD_Small.BackColor = System.Drawing.Color.Black
        Me.HUD_Small.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HUD_Small.Location = New System.Drawing.Point(670, 288)
        Me.HUD_Small.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HUD_Small.Name = "HUD_Small"
        Me.HUD_Small.Size = New System.Drawing.Size(28, 28)
        Me.HUD_Small.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.HUD_Small.TabIndex = 2050
        Me.HUD_Small.TabStop = False
        '
        'POS_Warning
        '
        Me.POS_Warning.AutoSize = True
        Me.POS_Warning.BackColor = System.Drawing.Color.Black
        Me.POS_Warning.Font = New System.Drawing.Font("Sintony", 10.0!)
        Me.POS_Warning.ForeColor = System.Drawing.Color.White
        Me.POS_Warning.Location = New System.Drawing.Point(670, 162)
        Me.POS_Warning.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Warning.Name = "POS_Warning"
        Me.POS_Warning.Size = New System.Drawing.Size(0, 26)
        Me.POS_Warning.TabIndex = 2104
        Me.POS_Warning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.POS_Warning.Visible = False
        '
        'Panel_PositionDisplay
        '
        Me.Panel_PositionDisplay.BackColor = System.Drawing.Color.Black
        Me.Panel_PositionDisplay.Location = New System.Drawing.Point(670, 189)
        Me.Panel_PositionDisplay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_PositionDisplay.Name = "Panel_PositionDisplay"
        Me.Panel_PositionDisplay.Size = New System.Drawing.Size(654, 92)
        Me.Panel_PositionDisplay.TabIndex = 2105
        Me.Panel_PositionDisplay.TabStop = False
        '
        'Panel_DestinationDisplay
        '
        Me.Panel_DestinationDisplay.BackColor = System.Drawing.Color.Black
        Me.Panel_DestinationDisplay.Location = New System.Drawing.Point(1556, 189)
        Me.Panel_DestinationDisplay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_DestinationDisplay.Name = "Panel_DestinationDisplay"
        Me.Panel_DestinationDisplay.Size = New System.Drawing.Size(654, 92)
        Me.Panel_DestinationDisplay.TabIndex = 2106
        Me.Panel_DestinationDisplay.TabStop = False
        '
        'DES_Note
        '
        Me.DES_Note.AutoEllipsis = True
        Me.DES_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Note.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Note.ForeColor = System.Drawing.Color.Black
        Me.DES_Note.Location = New System.Drawing.Point(2007, 285)
        Me.DES_Note.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Note.Name = "DES_Note"
        Me.DES_Note.Size = New System.Drawing.Size(116, 28)
        Me.DES_Note.TabIndex = 2107
        Me.DES_Note.Text = "NOTE"
        Me.DES_Note.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_ClipStation
        '
        Me.POS_ClipStation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_ClipStation.Location = New System.Drawing.Point(1154, 288)
        Me.POS_ClipStation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.POS_ClipStation.Name = "POS_ClipStation"
        Me.POS_ClipStation.Size = New System.Drawing.Size(28, 28)
        Me.POS_ClipStation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_ClipStation.TabIndex = 2116
        Me.POS_ClipStation.TabStop = False
        '
        'POS_ClipSystem
        '
        Me.POS_ClipSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_ClipSystem.Location = New System.Drawing.Point(1118, 288)
        Me.POS_ClipSystem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.POS_ClipSystem.Name = "POS_ClipSystem"
        Me.POS_ClipSystem.Size = New System.Drawing.Size(28, 28)
        Me.POS_ClipSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_ClipSystem.TabIndex = 2115
        Me.POS_ClipSystem.TabStop = False
        '
        'DES_ClipStation
        '
        Me.DES_ClipStation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_ClipStation.Location = New System.Drawing.Point(1732, 288)
        Me.DES_ClipStation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DES_ClipStation.Name = "DES_ClipStation"
        Me.DES_ClipStation.Size = New System.Drawing.Size(28, 28)
        Me.DES_ClipStation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_ClipStation.TabIndex = 2118
        Me.DES_ClipStation.TabStop = False
        '
        'DES_ClipSystem
        '
        Me.DES_ClipSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_ClipSystem.Location = New System.Drawing.Point(1696, 288)
        Me.DES_ClipSystem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DES_ClipSystem.Name = "DES_ClipSystem"
        Me.DES_ClipSystem.Size = New System.Drawing.Size(28, 28)
        Me.DES_ClipSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_ClipSystem.TabIndex = 2117
        Me.DES_ClipSystem.TabStop = False
        '
        'TXT_Fuel
        '
        Me.TXT_Fuel.AutoEllipsis = True
        Me.TXT_Fuel.BackColor = System.Drawing.Color.Black
        Me.TXT_Fuel.Font = New System.Drawing.Font("Sintony", 8.999999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Fuel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Fuel.Location = New System.Drawing.Point(2117, 286)
        Me.TXT_Fuel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Fuel.Name = "TXT_Fuel"
        Me.TXT_Fuel.Size = New System.Drawing.Size(64, 28)
        Me.TXT_Fuel.TabIndex = 2120
        Me.TXT_Fuel.Text = "- - -"
        Me.TXT_Fuel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PIC_Fuel
        '
        Me.PIC_Fuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_Fuel.Location = New System.Drawing.Point(2182, 286)
        Me.PIC_Fuel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Fuel.Name = "PIC_Fuel"
        Me.PIC_Fuel.Size = New System.Drawing.Size(28, 28)
        Me.PIC_Fuel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Fuel.TabIndex = 2119
        Me.PIC_Fuel.TabStop = False
        Me.PIC_Fuel.Visible = False
        '
        'Panel_Classic_bottom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(2580, 318)
        Me.Controls.Add(Me.DES_Note)
        Me.Controls.Add(Me.TXT_Fuel)
        Me.Controls.Add(Me.PIC_Fuel)
        Me.Controls.Add(Me.DES_BottomLine)
        Me.Controls.Add(Me.DES_ClipStation)
        Me.Controls.Add(Me.DES_ClipSystem)
        Me.Controls.Add(Me.POS_BottomLine)
        Me.Controls.Add(Me.POS_ClipStation)
        Me.Controls.Add(Me.POS_ClipSystem)
        Me.Controls.Add(Me.Menu_POS_BotLine)
        Me.Controls.Add(Me.Menu_POS_TopLine)
        Me.Controls.Add(Me.BTN_DB_Option2)
        Me.Controls.Add(Me.BTN_DB_Option1)
        Me.Controls.Add(Me.POS_Note)
        Me.Controls.Add(Me.TXT_Standby)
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
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.BTN_Missions_BotLine)
        Me.Controls.Add(Me.BTN_Missions_TopLine)
        Me.Controls.Add(Me.BTN_EDMC_BotLine)
        Me.Controls.Add(Me.BTN_EDMC_TopLine)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Menu_Database_BotLine)
        Me.Controls.Add(Me.Menu_Database_TopLine)
        Me.Controls.Add(Me.Menu_Control_BotLine)
        Me.Controls.Add(Me.Menu_Control_Topline)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DES_TopLine)
        Me.Controls.Add(Me.POS_TopLine)
        Me.Controls.Add(Me.BTN_Missions)
        Me.Controls.Add(Me.BTN_Factions)
        Me.Controls.Add(Me.BTN_Notes)
        Me.Controls.Add(Me.BTN_DB_Locations)
        Me.Controls.Add(Me.POS_State)
        Me.Controls.Add(Me.BTN_ShipDestination_Mode)
        Me.Controls.Add(Me.BTN_Routes)
        Me.Controls.Add(Me.TXT_Route)
        Me.Controls.Add(Me.BTN_EDMC)
        Me.Controls.Add(Me.BTN_Control)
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
        Me.Controls.Add(Me.BTN_Panel)
        Me.Controls.Add(Me.BTN_Quit)
        Me.Controls.Add(Me.BTN_Options)
        Me.Controls.Add(Me.BTN_Shopping)
        Me.Controls.Add(Me.TXT_Time)
        Me.Controls.Add(Me.TXT_Date)
        Me.Controls.Add(Me.POS_Warning)
        Me.Controls.Add(Me.Panel_PositionDisplay)
        Me.Controls.Add(Me.Panel_DestinationDisplay)
        Me.Controls.Add(Me.HUD_Large)
        Me.Controls.Add(Me.HUD_Medium)
        Me.Controls.Add(Me.HUD_Small)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Panel_Classic_bottom"
        Me.Tag = "1920; 207"
        Me.Text = "Form1"
        CType(Me.Blender3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Blender2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Blender1, System.ComponentModel.ISupportInitialize).EndInit()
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

    Friend WithEvents BTN_Routes As Label
    Friend WithEvents TXT_Route As Label
    Friend WithEvents BTN_EDMC As Label
    Friend WithEvents BTN_Control As Label
    Friend WithEvents BTN_ShipDestination_Mode As Label
    Friend WithEvents BTN_Scan As Label
    Friend WithEvents BTN_View As Label
    Friend WithEvents BTN_DB_Wares As Label
    Friend WithEvents BTN_DB_Stations As Label
    Friend WithEvents POS_State As Label
    Friend WithEvents BTN_Cartography As Label
    Friend WithEvents BTN_Navigation As Label
    Friend WithEvents BTN_Trade As Label
    Friend WithEvents BTN_Planner As Label
    Friend WithEvents BTN_Finder As Label
    Friend WithEvents BTN_Commodities As Label
    Friend WithEvents BTN_Database As Label
    Friend WithEvents BTN_Personal As Label
    Friend WithEvents BTN_Panel As Label
    Friend WithEvents BTN_Quit As Label
    Friend WithEvents BTN_Options As Label
    Friend WithEvents BTN_DB_Locations As Label
    Friend WithEvents BTN_DB_Option2 As Label
    Friend WithEvents BTN_DB_Option1 As Label
    Friend WithEvents TXT_Standby As Label
    Friend WithEvents BTN_Notes As Label
    Friend WithEvents BTN_Factions As Label
    Friend WithEvents BTN_Missions As Label
    Friend WithEvents POS_TopLine As Label
    Friend WithEvents POS_BottomLine As Label
    Friend WithEvents DES_TopLine As Label
    Friend WithEvents DES_BottomLine As Label
    Friend WithEvents Menu_POS_BotLine As Label
    Friend WithEvents Menu_POS_TopLine As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Menu_Database_BotLine As Label
    Friend WithEvents Menu_Database_TopLine As Label
    Friend WithEvents Menu_Control_BotLine As Label
    Friend WithEvents Menu_Control_Topline As Label
    Friend WithEvents BTN_Missions_BotLine As Label
    Friend WithEvents BTN_Missions_TopLine As Label
    Friend WithEvents BTN_EDMC_BotLine As Label
    Friend WithEvents BTN_EDMC_TopLine As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Menu_Routes_BotLine As Label
    Friend WithEvents Menu_Routes_TopLine As Label
    Friend WithEvents Menu_Commodities_BotLine As Label
    Friend WithEvents Menu_Commodities_TopLine As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Blender3 As PictureBox
    Friend WithEvents Blender2 As PictureBox
    Friend WithEvents Blender1 As PictureBox
    Friend WithEvents BTN_Shopping As Label
    Friend WithEvents TXT_Time As Label
    Friend WithEvents TXT_Date As Label
    Friend WithEvents POS_Note As Label
    Friend WithEvents HUD_Large As PictureBox
    Friend WithEvents HUD_Medium As PictureBox
    Friend WithEvents HUD_Small As PictureBox
    Friend WithEvents POS_Warning As Label
    Friend WithEvents Panel_PositionDisplay As PictureBox
    Friend WithEvents Panel_DestinationDisplay As PictureBox
    Friend WithEvents DES_Note As Label
    Friend WithEvents POS_ClipStation As PictureBox
    Friend WithEvents POS_ClipSystem As PictureBox
    Friend WithEvents DES_ClipStation As PictureBox
    Friend WithEvents DES_ClipSystem As PictureBox
    Friend WithEvents TXT_Fuel As Label
    Friend WithEvents PIC_Fuel As PictureBox
End Class
