Partial Class Panel_MainUI
    Inherits System.Windows.Forms.Form

    'NOTE: dies ist für die Windows Form-Designer erforderlich.
    'Das Bearbeiten ist nicht mit dem Code-Editor möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_MainUI))
        Me.DISP_POS_State = New System.Windows.Forms.Label()
        Me.BTN_Locked = New System.Windows.Forms.Label()
        Me.BTN_ShipDestination_Mode = New System.Windows.Forms.Label()
        Me.BTN_Options = New System.Windows.Forms.Label()
        Me.BTN_Panel = New System.Windows.Forms.Label()
        Me.BTN_Quit = New System.Windows.Forms.Label()
        Me.BTN_DB_Locations = New System.Windows.Forms.Label()
        Me.BTN_DB_Wares = New System.Windows.Forms.Label()
        Me.BTN_DB_Stations = New System.Windows.Forms.Label()
        Me.BTN_DB_Option2 = New System.Windows.Forms.Label()
        Me.BTN_DB_Option1 = New System.Windows.Forms.Label()
        Me.TXT_Standby = New System.Windows.Forms.Label()
        Me.BTN_Planner = New System.Windows.Forms.Label()
        Me.BTN_Finder = New System.Windows.Forms.Label()
        Me.UI_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.EDMC_cooldowntimer = New System.Windows.Forms.Timer(Me.components)
        Me.TXT_Connect_TimeOut = New System.Windows.Forms.Label()
        Me.COM_Edit1_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit2_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit3_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit4_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit5_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit6_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit7_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit8_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit9_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit10_WD3 = New System.Windows.Forms.Label()
        Me.LB_Buttons = New System.Windows.Forms.ListBox()
        Me.TXT_ConnectInfo = New System.Windows.Forms.Label()
        Me.Blinking = New System.Windows.Forms.Timer(Me.components)
        Me.Menu_Routes_BotLine = New System.Windows.Forms.Label()
        Me.Menu_Routes_TopLine = New System.Windows.Forms.Label()
        Me.Menu_Database_BotLine = New System.Windows.Forms.Label()
        Me.Menu_Database_TopLine = New System.Windows.Forms.Label()
        Me.Menu_Control_BotLine = New System.Windows.Forms.Label()
        Me.Menu_Control_Topline = New System.Windows.Forms.Label()
        Me.DES_TopLine = New System.Windows.Forms.Label()
        Me.DES_BottomLine = New System.Windows.Forms.Label()
        Me.Menu_POS_BotLine = New System.Windows.Forms.Label()
        Me.Menu_POS_TopLine = New System.Windows.Forms.Label()
        Me.POS_TopLine = New System.Windows.Forms.Label()
        Me.POS_BottomLine = New System.Windows.Forms.Label()
        Me.COM_Edit12_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit11_WD3 = New System.Windows.Forms.Label()
        Me.TXT_MissionCount = New System.Windows.Forms.Label()
        Me.TopLeftLine = New System.Windows.Forms.Label()
        Me.BotMidLine = New System.Windows.Forms.Label()
        Me.TopMidLine = New System.Windows.Forms.Label()
        Me.BotRightLine = New System.Windows.Forms.Label()
        Me.TopRightLine = New System.Windows.Forms.Label()
        Me.TXT_Date = New System.Windows.Forms.Label()
        Me.TXT_ShoppingCount = New System.Windows.Forms.Label()
        Me.POS_Warning = New System.Windows.Forms.Label()
        Me.POS_Note = New System.Windows.Forms.Label()
        Me.DES_Note = New System.Windows.Forms.Label()
        Me.TXT_Time = New System.Windows.Forms.Label()
        Me.TXT_MenuInfo = New System.Windows.Forms.Label()
        Me.BotLeftLine = New System.Windows.Forms.Label()
        Me.POS_GIF = New System.Windows.Forms.PictureBox()
        Me.HUD_Large = New System.Windows.Forms.PictureBox()
        Me.HUD_Medium = New System.Windows.Forms.PictureBox()
        Me.HUD_Small = New System.Windows.Forms.PictureBox()
        Me.Blender2 = New System.Windows.Forms.PictureBox()
        Me.Blender3 = New System.Windows.Forms.PictureBox()
        Me.Blender1 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command11 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command12 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command9 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command8 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command10 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command6 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command7 = New System.Windows.Forms.PictureBox()
        Me.BTN_Connect = New System.Windows.Forms.PictureBox()
        Me.BTN_Trade = New System.Windows.Forms.PictureBox()
        Me.BTN_Command5 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command3 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command4 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command2 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command1 = New System.Windows.Forms.PictureBox()
        Me.Panel_PositionDisplay = New System.Windows.Forms.PictureBox()
        Me.Panel_DestinationDisplay = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.POS_Small = New System.Windows.Forms.PictureBox()
        Me.DES_GIF = New System.Windows.Forms.PictureBox()
        Me.PIC_Fuel = New System.Windows.Forms.PictureBox()
        Me.TXT_Fuel = New System.Windows.Forms.Label()
        Me.DES_ClipStation = New System.Windows.Forms.PictureBox()
        Me.DES_ClipSystem = New System.Windows.Forms.PictureBox()
        Me.POS_ClipStation = New System.Windows.Forms.PictureBox()
        Me.POS_ClipSystem = New System.Windows.Forms.PictureBox()
        CType(Me.POS_GIF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HUD_Large, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HUD_Medium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HUD_Small, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Blender2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Blender3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Blender1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Connect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Trade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel_PositionDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel_DestinationDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POS_Small, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DES_GIF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Fuel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DES_ClipStation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DES_ClipSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POS_ClipStation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POS_ClipSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DISP_POS_State
        '
        Me.DISP_POS_State.AutoEllipsis = True
        Me.DISP_POS_State.BackColor = System.Drawing.Color.Black
        Me.DISP_POS_State.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DISP_POS_State.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DISP_POS_State.Location = New System.Drawing.Point(590, 2)
        Me.DISP_POS_State.Name = "DISP_POS_State"
        Me.DISP_POS_State.Size = New System.Drawing.Size(150, 18)
        Me.DISP_POS_State.TabIndex = 432
        Me.DISP_POS_State.Text = "CURRENT POSITION"
        Me.DISP_POS_State.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Locked
        '
        Me.BTN_Locked.AutoEllipsis = True
        Me.BTN_Locked.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Locked.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Locked.ForeColor = System.Drawing.Color.Black
        Me.BTN_Locked.Location = New System.Drawing.Point(898, 55)
        Me.BTN_Locked.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Locked.Name = "BTN_Locked"
        Me.BTN_Locked.Size = New System.Drawing.Size(116, 16)
        Me.BTN_Locked.TabIndex = 437
        Me.BTN_Locked.Text = "ROUTE ACTIVE"
        Me.BTN_Locked.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Locked.Visible = False
        '
        'BTN_ShipDestination_Mode
        '
        Me.BTN_ShipDestination_Mode.AutoEllipsis = True
        Me.BTN_ShipDestination_Mode.BackColor = System.Drawing.Color.Black
        Me.BTN_ShipDestination_Mode.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ShipDestination_Mode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ShipDestination_Mode.Location = New System.Drawing.Point(1173, 2)
        Me.BTN_ShipDestination_Mode.Name = "BTN_ShipDestination_Mode"
        Me.BTN_ShipDestination_Mode.Size = New System.Drawing.Size(150, 18)
        Me.BTN_ShipDestination_Mode.TabIndex = 443
        Me.BTN_ShipDestination_Mode.Text = "MISSION DESTINATION"
        Me.BTN_ShipDestination_Mode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Options
        '
        Me.BTN_Options.AutoEllipsis = True
        Me.BTN_Options.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Options.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Options.ForeColor = System.Drawing.Color.White
        Me.BTN_Options.Location = New System.Drawing.Point(89, 95)
        Me.BTN_Options.Name = "BTN_Options"
        Me.BTN_Options.Size = New System.Drawing.Size(144, 22)
        Me.BTN_Options.TabIndex = 447
        Me.BTN_Options.Text = "OPTIONS"
        Me.BTN_Options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Options.Visible = False
        '
        'BTN_Panel
        '
        Me.BTN_Panel.AutoEllipsis = True
        Me.BTN_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Panel.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Panel.ForeColor = System.Drawing.Color.White
        Me.BTN_Panel.Location = New System.Drawing.Point(89, 133)
        Me.BTN_Panel.Name = "BTN_Panel"
        Me.BTN_Panel.Size = New System.Drawing.Size(144, 22)
        Me.BTN_Panel.TabIndex = 449
        Me.BTN_Panel.Text = "PANEL"
        Me.BTN_Panel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Panel.Visible = False
        '
        'BTN_Quit
        '
        Me.BTN_Quit.AutoEllipsis = True
        Me.BTN_Quit.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Quit.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Quit.ForeColor = System.Drawing.Color.White
        Me.BTN_Quit.Location = New System.Drawing.Point(89, 169)
        Me.BTN_Quit.Name = "BTN_Quit"
        Me.BTN_Quit.Size = New System.Drawing.Size(144, 22)
        Me.BTN_Quit.TabIndex = 448
        Me.BTN_Quit.Text = "QUIT"
        Me.BTN_Quit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Quit.Visible = False
        '
        'BTN_DB_Locations
        '
        Me.BTN_DB_Locations.AutoEllipsis = True
        Me.BTN_DB_Locations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Locations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Locations.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Locations.Location = New System.Drawing.Point(239, 133)
        Me.BTN_DB_Locations.Name = "BTN_DB_Locations"
        Me.BTN_DB_Locations.Size = New System.Drawing.Size(144, 22)
        Me.BTN_DB_Locations.TabIndex = 452
        Me.BTN_DB_Locations.Text = "LOCATIONS"
        Me.BTN_DB_Locations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_DB_Locations.Visible = False
        '
        'BTN_DB_Wares
        '
        Me.BTN_DB_Wares.AutoEllipsis = True
        Me.BTN_DB_Wares.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Wares.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Wares.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Wares.Location = New System.Drawing.Point(239, 169)
        Me.BTN_DB_Wares.Name = "BTN_DB_Wares"
        Me.BTN_DB_Wares.Size = New System.Drawing.Size(144, 22)
        Me.BTN_DB_Wares.TabIndex = 451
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
        Me.BTN_DB_Stations.Location = New System.Drawing.Point(239, 95)
        Me.BTN_DB_Stations.Name = "BTN_DB_Stations"
        Me.BTN_DB_Stations.Size = New System.Drawing.Size(144, 22)
        Me.BTN_DB_Stations.TabIndex = 450
        Me.BTN_DB_Stations.Text = "MARKETS"
        Me.BTN_DB_Stations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_DB_Stations.Visible = False
        '
        'BTN_DB_Option2
        '
        Me.BTN_DB_Option2.AutoEllipsis = True
        Me.BTN_DB_Option2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Option2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Option2.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Option2.Location = New System.Drawing.Point(684, 100)
        Me.BTN_DB_Option2.Name = "BTN_DB_Option2"
        Me.BTN_DB_Option2.Size = New System.Drawing.Size(208, 22)
        Me.BTN_DB_Option2.TabIndex = 454
        Me.BTN_DB_Option2.Text = "ADD LOCATION"
        Me.BTN_DB_Option2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_DB_Option1
        '
        Me.BTN_DB_Option1.AutoEllipsis = True
        Me.BTN_DB_Option1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Option1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Option1.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Option1.Location = New System.Drawing.Point(442, 101)
        Me.BTN_DB_Option1.Name = "BTN_DB_Option1"
        Me.BTN_DB_Option1.Size = New System.Drawing.Size(208, 22)
        Me.BTN_DB_Option1.TabIndex = 453
        Me.BTN_DB_Option1.Text = "ADD MARKET"
        Me.BTN_DB_Option1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Standby
        '
        Me.TXT_Standby.AutoEllipsis = True
        Me.TXT_Standby.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Standby.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Standby.ForeColor = System.Drawing.Color.Black
        Me.TXT_Standby.Location = New System.Drawing.Point(898, 4)
        Me.TXT_Standby.Name = "TXT_Standby"
        Me.TXT_Standby.Size = New System.Drawing.Size(117, 16)
        Me.TXT_Standby.TabIndex = 472
        Me.TXT_Standby.Text = "PLEASE WAIT"
        Me.TXT_Standby.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_Standby.Visible = False
        '
        'BTN_Planner
        '
        Me.BTN_Planner.AutoEllipsis = True
        Me.BTN_Planner.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Planner.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Planner.ForeColor = System.Drawing.Color.White
        Me.BTN_Planner.Location = New System.Drawing.Point(1549, 119)
        Me.BTN_Planner.Name = "BTN_Planner"
        Me.BTN_Planner.Size = New System.Drawing.Size(140, 22)
        Me.BTN_Planner.TabIndex = 474
        Me.BTN_Planner.Text = "PLANNER"
        Me.BTN_Planner.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Finder
        '
        Me.BTN_Finder.AutoEllipsis = True
        Me.BTN_Finder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Finder.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Finder.ForeColor = System.Drawing.Color.White
        Me.BTN_Finder.Location = New System.Drawing.Point(1549, 81)
        Me.BTN_Finder.Name = "BTN_Finder"
        Me.BTN_Finder.Size = New System.Drawing.Size(140, 22)
        Me.BTN_Finder.TabIndex = 473
        Me.BTN_Finder.Text = "FINDER"
        Me.BTN_Finder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EDMC_cooldowntimer
        '
        Me.EDMC_cooldowntimer.Interval = 1000
        '
        'TXT_Connect_TimeOut
        '
        Me.TXT_Connect_TimeOut.AutoEllipsis = True
        Me.TXT_Connect_TimeOut.BackColor = System.Drawing.Color.Black
        Me.TXT_Connect_TimeOut.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Connect_TimeOut.ForeColor = System.Drawing.Color.White
        Me.TXT_Connect_TimeOut.Location = New System.Drawing.Point(964, 78)
        Me.TXT_Connect_TimeOut.Name = "TXT_Connect_TimeOut"
        Me.TXT_Connect_TimeOut.Size = New System.Drawing.Size(50, 36)
        Me.TXT_Connect_TimeOut.TabIndex = 478
        Me.TXT_Connect_TimeOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_Connect_TimeOut.Visible = False
        '
        'COM_Edit1_WD3
        '
        Me.COM_Edit1_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit1_WD3.Font = New System.Drawing.Font("Wingdings 3", 8.0!)
        Me.COM_Edit1_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit1_WD3.Location = New System.Drawing.Point(91, 21)
        Me.COM_Edit1_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COM_Edit1_WD3.Name = "COM_Edit1_WD3"
        Me.COM_Edit1_WD3.Size = New System.Drawing.Size(14, 14)
        Me.COM_Edit1_WD3.TabIndex = 705
        Me.COM_Edit1_WD3.Text = "q"
        Me.COM_Edit1_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit2_WD3
        '
        Me.COM_Edit2_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit2_WD3.Font = New System.Drawing.Font("Wingdings 3", 8.0!)
        Me.COM_Edit2_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit2_WD3.Location = New System.Drawing.Point(147, 21)
        Me.COM_Edit2_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COM_Edit2_WD3.Name = "COM_Edit2_WD3"
        Me.COM_Edit2_WD3.Size = New System.Drawing.Size(14, 14)
        Me.COM_Edit2_WD3.TabIndex = 706
        Me.COM_Edit2_WD3.Text = "q"
        Me.COM_Edit2_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit3_WD3
        '
        Me.COM_Edit3_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit3_WD3.Font = New System.Drawing.Font("Wingdings 3", 8.0!)
        Me.COM_Edit3_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit3_WD3.Location = New System.Drawing.Point(203, 21)
        Me.COM_Edit3_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COM_Edit3_WD3.Name = "COM_Edit3_WD3"
        Me.COM_Edit3_WD3.Size = New System.Drawing.Size(14, 14)
        Me.COM_Edit3_WD3.TabIndex = 707
        Me.COM_Edit3_WD3.Text = "q"
        Me.COM_Edit3_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit4_WD3
        '
        Me.COM_Edit4_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit4_WD3.Font = New System.Drawing.Font("Wingdings 3", 8.0!)
        Me.COM_Edit4_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit4_WD3.Location = New System.Drawing.Point(259, 21)
        Me.COM_Edit4_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COM_Edit4_WD3.Name = "COM_Edit4_WD3"
        Me.COM_Edit4_WD3.Size = New System.Drawing.Size(14, 14)
        Me.COM_Edit4_WD3.TabIndex = 708
        Me.COM_Edit4_WD3.Text = "q"
        Me.COM_Edit4_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit5_WD3
        '
        Me.COM_Edit5_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit5_WD3.Font = New System.Drawing.Font("Wingdings 3", 8.0!)
        Me.COM_Edit5_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit5_WD3.Location = New System.Drawing.Point(315, 21)
        Me.COM_Edit5_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COM_Edit5_WD3.Name = "COM_Edit5_WD3"
        Me.COM_Edit5_WD3.Size = New System.Drawing.Size(14, 14)
        Me.COM_Edit5_WD3.TabIndex = 709
        Me.COM_Edit5_WD3.Text = "q"
        Me.COM_Edit5_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit6_WD3
        '
        Me.COM_Edit6_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit6_WD3.Font = New System.Drawing.Font("Wingdings 3", 8.0!)
        Me.COM_Edit6_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit6_WD3.Location = New System.Drawing.Point(372, 21)
        Me.COM_Edit6_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COM_Edit6_WD3.Name = "COM_Edit6_WD3"
        Me.COM_Edit6_WD3.Size = New System.Drawing.Size(14, 14)
        Me.COM_Edit6_WD3.TabIndex = 710
        Me.COM_Edit6_WD3.Text = "q"
        Me.COM_Edit6_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit7_WD3
        '
        Me.COM_Edit7_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit7_WD3.Font = New System.Drawing.Font("Wingdings 3", 8.0!)
        Me.COM_Edit7_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit7_WD3.Location = New System.Drawing.Point(1580, 24)
        Me.COM_Edit7_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COM_Edit7_WD3.Name = "COM_Edit7_WD3"
        Me.COM_Edit7_WD3.Size = New System.Drawing.Size(14, 14)
        Me.COM_Edit7_WD3.TabIndex = 711
        Me.COM_Edit7_WD3.Text = "q"
        Me.COM_Edit7_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit8_WD3
        '
        Me.COM_Edit8_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit8_WD3.Font = New System.Drawing.Font("Wingdings 3", 8.0!)
        Me.COM_Edit8_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit8_WD3.Location = New System.Drawing.Point(1636, 24)
        Me.COM_Edit8_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COM_Edit8_WD3.Name = "COM_Edit8_WD3"
        Me.COM_Edit8_WD3.Size = New System.Drawing.Size(14, 14)
        Me.COM_Edit8_WD3.TabIndex = 712
        Me.COM_Edit8_WD3.Text = "q"
        Me.COM_Edit8_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit9_WD3
        '
        Me.COM_Edit9_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit9_WD3.Font = New System.Drawing.Font("Wingdings 3", 8.0!)
        Me.COM_Edit9_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit9_WD3.Location = New System.Drawing.Point(1692, 24)
        Me.COM_Edit9_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COM_Edit9_WD3.Name = "COM_Edit9_WD3"
        Me.COM_Edit9_WD3.Size = New System.Drawing.Size(14, 14)
        Me.COM_Edit9_WD3.TabIndex = 713
        Me.COM_Edit9_WD3.Text = "q"
        Me.COM_Edit9_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit10_WD3
        '
        Me.COM_Edit10_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit10_WD3.Font = New System.Drawing.Font("Wingdings 3", 8.0!)
        Me.COM_Edit10_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit10_WD3.Location = New System.Drawing.Point(1748, 24)
        Me.COM_Edit10_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COM_Edit10_WD3.Name = "COM_Edit10_WD3"
        Me.COM_Edit10_WD3.Size = New System.Drawing.Size(14, 14)
        Me.COM_Edit10_WD3.TabIndex = 714
        Me.COM_Edit10_WD3.Text = "q"
        Me.COM_Edit10_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_Buttons
        '
        Me.LB_Buttons.BackColor = System.Drawing.Color.Black
        Me.LB_Buttons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Buttons.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LB_Buttons.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LB_Buttons.FormattingEnabled = True
        Me.LB_Buttons.ItemHeight = 26
        Me.LB_Buttons.Location = New System.Drawing.Point(898, 95)
        Me.LB_Buttons.Name = "LB_Buttons"
        Me.LB_Buttons.Size = New System.Drawing.Size(144, 2)
        Me.LB_Buttons.TabIndex = 1783
        '
        'TXT_ConnectInfo
        '
        Me.TXT_ConnectInfo.AutoEllipsis = True
        Me.TXT_ConnectInfo.BackColor = System.Drawing.Color.Black
        Me.TXT_ConnectInfo.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ConnectInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ConnectInfo.Location = New System.Drawing.Point(898, 57)
        Me.TXT_ConnectInfo.Name = "TXT_ConnectInfo"
        Me.TXT_ConnectInfo.Size = New System.Drawing.Size(116, 18)
        Me.TXT_ConnectInfo.TabIndex = 477
        Me.TXT_ConnectInfo.Text = "CARTOGRAPHY"
        Me.TXT_ConnectInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_ConnectInfo.Visible = False
        '
        'Menu_Routes_BotLine
        '
        Me.Menu_Routes_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Routes_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Routes_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Routes_BotLine.Location = New System.Drawing.Point(1549, 141)
        Me.Menu_Routes_BotLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Routes_BotLine.Name = "Menu_Routes_BotLine"
        Me.Menu_Routes_BotLine.Size = New System.Drawing.Size(140, 2)
        Me.Menu_Routes_BotLine.TabIndex = 2006
        Me.Menu_Routes_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Routes_TopLine
        '
        Me.Menu_Routes_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Routes_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Routes_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Routes_TopLine.Location = New System.Drawing.Point(1549, 81)
        Me.Menu_Routes_TopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Routes_TopLine.Name = "Menu_Routes_TopLine"
        Me.Menu_Routes_TopLine.Size = New System.Drawing.Size(140, 1)
        Me.Menu_Routes_TopLine.TabIndex = 2005
        Me.Menu_Routes_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Menu_Routes_TopLine.Visible = False
        '
        'Menu_Database_BotLine
        '
        Me.Menu_Database_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Database_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Database_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Database_BotLine.Location = New System.Drawing.Point(236, 192)
        Me.Menu_Database_BotLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Database_BotLine.Name = "Menu_Database_BotLine"
        Me.Menu_Database_BotLine.Size = New System.Drawing.Size(144, 2)
        Me.Menu_Database_BotLine.TabIndex = 2002
        Me.Menu_Database_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Database_TopLine
        '
        Me.Menu_Database_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Database_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Database_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Database_TopLine.Location = New System.Drawing.Point(236, 96)
        Me.Menu_Database_TopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Database_TopLine.Name = "Menu_Database_TopLine"
        Me.Menu_Database_TopLine.Size = New System.Drawing.Size(144, 1)
        Me.Menu_Database_TopLine.TabIndex = 2001
        Me.Menu_Database_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Control_BotLine
        '
        Me.Menu_Control_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Control_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Control_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Control_BotLine.Location = New System.Drawing.Point(88, 191)
        Me.Menu_Control_BotLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Control_BotLine.Name = "Menu_Control_BotLine"
        Me.Menu_Control_BotLine.Size = New System.Drawing.Size(144, 2)
        Me.Menu_Control_BotLine.TabIndex = 2000
        Me.Menu_Control_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Control_Topline
        '
        Me.Menu_Control_Topline.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Control_Topline.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Control_Topline.ForeColor = System.Drawing.Color.Black
        Me.Menu_Control_Topline.Location = New System.Drawing.Point(88, 96)
        Me.Menu_Control_Topline.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_Control_Topline.Name = "Menu_Control_Topline"
        Me.Menu_Control_Topline.Size = New System.Drawing.Size(144, 1)
        Me.Menu_Control_Topline.TabIndex = 1999
        Me.Menu_Control_Topline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_TopLine
        '
        Me.DES_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TopLine.ForeColor = System.Drawing.Color.Black
        Me.DES_TopLine.Location = New System.Drawing.Point(1022, 20)
        Me.DES_TopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_TopLine.Name = "DES_TopLine"
        Me.DES_TopLine.Size = New System.Drawing.Size(450, 1)
        Me.DES_TopLine.TabIndex = 1998
        Me.DES_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_BottomLine
        '
        Me.DES_BottomLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_BottomLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_BottomLine.ForeColor = System.Drawing.Color.Black
        Me.DES_BottomLine.Location = New System.Drawing.Point(1023, 81)
        Me.DES_BottomLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_BottomLine.Name = "DES_BottomLine"
        Me.DES_BottomLine.Size = New System.Drawing.Size(450, 3)
        Me.DES_BottomLine.TabIndex = 1997
        Me.DES_BottomLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_POS_BotLine
        '
        Me.Menu_POS_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_POS_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_POS_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_POS_BotLine.Location = New System.Drawing.Point(442, 122)
        Me.Menu_POS_BotLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_POS_BotLine.Name = "Menu_POS_BotLine"
        Me.Menu_POS_BotLine.Size = New System.Drawing.Size(450, 2)
        Me.Menu_POS_BotLine.TabIndex = 1996
        Me.Menu_POS_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_POS_TopLine
        '
        Me.Menu_POS_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_POS_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_POS_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_POS_TopLine.Location = New System.Drawing.Point(442, 100)
        Me.Menu_POS_TopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Menu_POS_TopLine.Name = "Menu_POS_TopLine"
        Me.Menu_POS_TopLine.Size = New System.Drawing.Size(450, 1)
        Me.Menu_POS_TopLine.TabIndex = 1995
        Me.Menu_POS_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_TopLine
        '
        Me.POS_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TopLine.ForeColor = System.Drawing.Color.Black
        Me.POS_TopLine.Location = New System.Drawing.Point(440, 20)
        Me.POS_TopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_TopLine.Name = "POS_TopLine"
        Me.POS_TopLine.Size = New System.Drawing.Size(450, 1)
        Me.POS_TopLine.TabIndex = 1994
        Me.POS_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_BottomLine
        '
        Me.POS_BottomLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_BottomLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_BottomLine.ForeColor = System.Drawing.Color.Black
        Me.POS_BottomLine.Location = New System.Drawing.Point(440, 81)
        Me.POS_BottomLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_BottomLine.Name = "POS_BottomLine"
        Me.POS_BottomLine.Size = New System.Drawing.Size(450, 3)
        Me.POS_BottomLine.TabIndex = 1993
        Me.POS_BottomLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit12_WD3
        '
        Me.COM_Edit12_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit12_WD3.Font = New System.Drawing.Font("Wingdings 3", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.COM_Edit12_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit12_WD3.Location = New System.Drawing.Point(1860, 23)
        Me.COM_Edit12_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COM_Edit12_WD3.Name = "COM_Edit12_WD3"
        Me.COM_Edit12_WD3.Size = New System.Drawing.Size(14, 14)
        Me.COM_Edit12_WD3.TabIndex = 2023
        Me.COM_Edit12_WD3.Text = "q"
        Me.COM_Edit12_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit11_WD3
        '
        Me.COM_Edit11_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit11_WD3.Font = New System.Drawing.Font("Wingdings 3", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.COM_Edit11_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit11_WD3.Location = New System.Drawing.Point(1804, 24)
        Me.COM_Edit11_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COM_Edit11_WD3.Name = "COM_Edit11_WD3"
        Me.COM_Edit11_WD3.Size = New System.Drawing.Size(14, 14)
        Me.COM_Edit11_WD3.TabIndex = 2021
        Me.COM_Edit11_WD3.Text = "q"
        Me.COM_Edit11_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MissionCount
        '
        Me.TXT_MissionCount.AutoEllipsis = True
        Me.TXT_MissionCount.AutoSize = True
        Me.TXT_MissionCount.BackColor = System.Drawing.Color.Black
        Me.TXT_MissionCount.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MissionCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MissionCount.Location = New System.Drawing.Point(1578, 43)
        Me.TXT_MissionCount.Name = "TXT_MissionCount"
        Me.TXT_MissionCount.Size = New System.Drawing.Size(22, 24)
        Me.TXT_MissionCount.TabIndex = 2024
        Me.TXT_MissionCount.Text = "8"
        Me.TXT_MissionCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_MissionCount.Visible = False
        '
        'TopLeftLine
        '
        Me.TopLeftLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TopLeftLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopLeftLine.ForeColor = System.Drawing.Color.Black
        Me.TopLeftLine.Location = New System.Drawing.Point(0, 21)
        Me.TopLeftLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TopLeftLine.Name = "TopLeftLine"
        Me.TopLeftLine.Size = New System.Drawing.Size(438, 1)
        Me.TopLeftLine.TabIndex = 2025
        Me.TopLeftLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BotMidLine
        '
        Me.BotMidLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BotMidLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotMidLine.ForeColor = System.Drawing.Color.Black
        Me.BotMidLine.Location = New System.Drawing.Point(898, 56)
        Me.BotMidLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BotMidLine.Name = "BotMidLine"
        Me.BotMidLine.Size = New System.Drawing.Size(116, 2)
        Me.BotMidLine.TabIndex = 2032
        Me.BotMidLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TopMidLine
        '
        Me.TopMidLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TopMidLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopMidLine.ForeColor = System.Drawing.Color.Black
        Me.TopMidLine.Location = New System.Drawing.Point(898, 20)
        Me.TopMidLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TopMidLine.Name = "TopMidLine"
        Me.TopMidLine.Size = New System.Drawing.Size(116, 1)
        Me.TopMidLine.TabIndex = 2031
        Me.TopMidLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BotRightLine
        '
        Me.BotRightLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BotRightLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotRightLine.ForeColor = System.Drawing.Color.Black
        Me.BotRightLine.Location = New System.Drawing.Point(1494, 58)
        Me.BotRightLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BotRightLine.Name = "BotRightLine"
        Me.BotRightLine.Size = New System.Drawing.Size(380, 2)
        Me.BotRightLine.TabIndex = 2034
        Me.BotRightLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TopRightLine
        '
        Me.TopRightLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TopRightLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopRightLine.ForeColor = System.Drawing.Color.Black
        Me.TopRightLine.Location = New System.Drawing.Point(1494, 22)
        Me.TopRightLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TopRightLine.Name = "TopRightLine"
        Me.TopRightLine.Size = New System.Drawing.Size(380, 1)
        Me.TopRightLine.TabIndex = 2033
        Me.TopRightLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Date
        '
        Me.TXT_Date.AutoEllipsis = True
        Me.TXT_Date.AutoSize = True
        Me.TXT_Date.BackColor = System.Drawing.Color.Black
        Me.TXT_Date.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Date.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Date.Location = New System.Drawing.Point(1023, 4)
        Me.TXT_Date.Name = "TXT_Date"
        Me.TXT_Date.Size = New System.Drawing.Size(130, 26)
        Me.TXT_Date.TabIndex = 2036
        Me.TXT_Date.Text = "00/00/0000"
        Me.TXT_Date.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_ShoppingCount
        '
        Me.TXT_ShoppingCount.AutoEllipsis = True
        Me.TXT_ShoppingCount.AutoSize = True
        Me.TXT_ShoppingCount.BackColor = System.Drawing.Color.Black
        Me.TXT_ShoppingCount.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShoppingCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShoppingCount.Location = New System.Drawing.Point(1634, 43)
        Me.TXT_ShoppingCount.Name = "TXT_ShoppingCount"
        Me.TXT_ShoppingCount.Size = New System.Drawing.Size(22, 24)
        Me.TXT_ShoppingCount.TabIndex = 2037
        Me.TXT_ShoppingCount.Text = "8"
        Me.TXT_ShoppingCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_ShoppingCount.Visible = False
        '
        'POS_Warning
        '
        Me.POS_Warning.AutoSize = True
        Me.POS_Warning.BackColor = System.Drawing.Color.Black
        Me.POS_Warning.Font = New System.Drawing.Font("Sintony", 10.0!)
        Me.POS_Warning.ForeColor = System.Drawing.Color.White
        Me.POS_Warning.Location = New System.Drawing.Point(445, 83)
        Me.POS_Warning.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Warning.Name = "POS_Warning"
        Me.POS_Warning.Size = New System.Drawing.Size(0, 26)
        Me.POS_Warning.TabIndex = 2047
        Me.POS_Warning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.POS_Warning.Visible = False
        '
        'POS_Note
        '
        Me.POS_Note.AutoEllipsis = True
        Me.POS_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Note.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Note.ForeColor = System.Drawing.Color.Black
        Me.POS_Note.Location = New System.Drawing.Point(524, -5)
        Me.POS_Note.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Note.Name = "POS_Note"
        Me.POS_Note.Size = New System.Drawing.Size(76, 28)
        Me.POS_Note.TabIndex = 2048
        Me.POS_Note.Text = "NOTE"
        Me.POS_Note.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.POS_Note.Visible = False
        '
        'DES_Note
        '
        Me.DES_Note.AutoEllipsis = True
        Me.DES_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Note.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Note.ForeColor = System.Drawing.Color.Black
        Me.DES_Note.Location = New System.Drawing.Point(1329, -5)
        Me.DES_Note.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Note.Name = "DES_Note"
        Me.DES_Note.Size = New System.Drawing.Size(72, 28)
        Me.DES_Note.TabIndex = 2099
        Me.DES_Note.Text = "NOTE"
        Me.DES_Note.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Time
        '
        Me.TXT_Time.AutoEllipsis = True
        Me.TXT_Time.AutoSize = True
        Me.TXT_Time.BackColor = System.Drawing.Color.Black
        Me.TXT_Time.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Time.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Time.Location = New System.Drawing.Point(845, 4)
        Me.TXT_Time.Name = "TXT_Time"
        Me.TXT_Time.Size = New System.Drawing.Size(69, 26)
        Me.TXT_Time.TabIndex = 229
        Me.TXT_Time.Text = "88:88"
        Me.TXT_Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MenuInfo
        '
        Me.TXT_MenuInfo.AutoEllipsis = True
        Me.TXT_MenuInfo.BackColor = System.Drawing.Color.Black
        Me.TXT_MenuInfo.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MenuInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MenuInfo.Location = New System.Drawing.Point(193, 61)
        Me.TXT_MenuInfo.Name = "TXT_MenuInfo"
        Me.TXT_MenuInfo.Size = New System.Drawing.Size(144, 18)
        Me.TXT_MenuInfo.TabIndex = 446
        Me.TXT_MenuInfo.Text = "CARTOGRAPHY"
        Me.TXT_MenuInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_MenuInfo.Visible = False
        '
        'BotLeftLine
        '
        Me.BotLeftLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BotLeftLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotLeftLine.ForeColor = System.Drawing.Color.Black
        Me.BotLeftLine.Location = New System.Drawing.Point(0, 57)
        Me.BotLeftLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BotLeftLine.Name = "BotLeftLine"
        Me.BotLeftLine.Size = New System.Drawing.Size(438, 2)
        Me.BotLeftLine.TabIndex = 2026
        Me.BotLeftLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_GIF
        '
        Me.POS_GIF.BackColor = System.Drawing.Color.Black
        Me.POS_GIF.Location = New System.Drawing.Point(443, 128)
        Me.POS_GIF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.POS_GIF.Name = "POS_GIF"
        Me.POS_GIF.Size = New System.Drawing.Size(88, 88)
        Me.POS_GIF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_GIF.TabIndex = 2100
        Me.POS_GIF.TabStop = False
        Me.POS_GIF.Visible = False
        '
        'HUD_Large
        '
        Me.HUD_Large.BackColor = System.Drawing.Color.Black
        Me.HUD_Large.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HUD_Large.Image = CType(resources.GetObject("HUD_Large.Image"), System.Drawing.Image)
        Me.HUD_Large.Location = New System.Drawing.Point(499, -5)
        Me.HUD_Large.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HUD_Large.Name = "HUD_Large"
        Me.HUD_Large.Size = New System.Drawing.Size(28, 28)
        Me.HUD_Large.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.HUD_Large.TabIndex = 2046
        Me.HUD_Large.TabStop = False
        '
        'HUD_Medium
        '
        Me.HUD_Medium.BackColor = System.Drawing.Color.Black
        Me.HUD_Medium.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HUD_Medium.Image = CType(resources.GetObject("HUD_Medium.Image"), System.Drawing.Image)
        Me.HUD_Medium.Location = New System.Drawing.Point(471, -5)
        Me.HUD_Medium.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HUD_Medium.Name = "HUD_Medium"
        Me.HUD_Medium.Size = New System.Drawing.Size(28, 28)
        Me.HUD_Medium.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.HUD_Medium.TabIndex = 2045
        Me.HUD_Medium.TabStop = False
        '
        'HUD_Small
        '
        Me.HUD_Small.BackColor = System.Drawing.Color.Black
        Me.HUD_Small.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HUD_Small.Image = CType(resources.GetObject("HUD_Small.Image"), System.Drawing.Image)
        Me.HUD_Small.Location = New System.Drawing.Point(443, -5)
        Me.HUD_Small.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HUD_Small.Name = "HUD_Small"
        Me.HUD_Small.Size = New System.Drawing.Size(28, 28)
        Me.HUD_Small.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.HUD_Small.TabIndex = 2044
        Me.HUD_Small.TabStop = False
        '
        'Blender2
        '
        Me.Blender2.BackColor = System.Drawing.Color.Silver
        Me.Blender2.Location = New System.Drawing.Point(1474, 0)
        Me.Blender2.Name = "Blender2"
        Me.Blender2.Size = New System.Drawing.Size(436, 1)
        Me.Blender2.TabIndex = 2010
        Me.Blender2.TabStop = False
        '
        'Blender3
        '
        Me.Blender3.BackColor = System.Drawing.Color.Silver
        Me.Blender3.Location = New System.Drawing.Point(890, 0)
        Me.Blender3.Name = "Blender3"
        Me.Blender3.Size = New System.Drawing.Size(133, 1)
        Me.Blender3.TabIndex = 2011
        Me.Blender3.TabStop = False
        '
        'Blender1
        '
        Me.Blender1.BackColor = System.Drawing.Color.Silver
        Me.Blender1.Location = New System.Drawing.Point(0, 19)
        Me.Blender1.Name = "Blender1"
        Me.Blender1.Size = New System.Drawing.Size(436, 1)
        Me.Blender1.TabIndex = 2009
        Me.Blender1.TabStop = False
        '
        'BTN_Command11
        '
        Me.BTN_Command11.BackColor = System.Drawing.Color.Black
        Me.BTN_Command11.Location = New System.Drawing.Point(1768, 24)
        Me.BTN_Command11.Name = "BTN_Command11"
        Me.BTN_Command11.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Command11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command11.TabIndex = 2020
        Me.BTN_Command11.TabStop = False
        '
        'BTN_Command12
        '
        Me.BTN_Command12.BackColor = System.Drawing.Color.Black
        Me.BTN_Command12.Location = New System.Drawing.Point(1824, 23)
        Me.BTN_Command12.Name = "BTN_Command12"
        Me.BTN_Command12.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Command12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command12.TabIndex = 2022
        Me.BTN_Command12.TabStop = False
        '
        'BTN_Command9
        '
        Me.BTN_Command9.BackColor = System.Drawing.Color.Black
        Me.BTN_Command9.Location = New System.Drawing.Point(1656, 24)
        Me.BTN_Command9.Name = "BTN_Command9"
        Me.BTN_Command9.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Command9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command9.TabIndex = 253
        Me.BTN_Command9.TabStop = False
        '
        'BTN_Command8
        '
        Me.BTN_Command8.BackColor = System.Drawing.Color.Black
        Me.BTN_Command8.Location = New System.Drawing.Point(1600, 24)
        Me.BTN_Command8.Name = "BTN_Command8"
        Me.BTN_Command8.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Command8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command8.TabIndex = 251
        Me.BTN_Command8.TabStop = False
        '
        'BTN_Command10
        '
        Me.BTN_Command10.BackColor = System.Drawing.Color.Black
        Me.BTN_Command10.Location = New System.Drawing.Point(1712, 24)
        Me.BTN_Command10.Name = "BTN_Command10"
        Me.BTN_Command10.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Command10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command10.TabIndex = 249
        Me.BTN_Command10.TabStop = False
        '
        'BTN_Command6
        '
        Me.BTN_Command6.BackColor = System.Drawing.Color.Black
        Me.BTN_Command6.Location = New System.Drawing.Point(336, 21)
        Me.BTN_Command6.Name = "BTN_Command6"
        Me.BTN_Command6.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Command6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command6.TabIndex = 247
        Me.BTN_Command6.TabStop = False
        '
        'BTN_Command7
        '
        Me.BTN_Command7.BackColor = System.Drawing.Color.Black
        Me.BTN_Command7.Location = New System.Drawing.Point(1544, 24)
        Me.BTN_Command7.Name = "BTN_Command7"
        Me.BTN_Command7.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Command7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command7.TabIndex = 245
        Me.BTN_Command7.TabStop = False
        '
        'BTN_Connect
        '
        Me.BTN_Connect.BackColor = System.Drawing.Color.Black
        Me.BTN_Connect.Location = New System.Drawing.Point(964, 20)
        Me.BTN_Connect.Name = "BTN_Connect"
        Me.BTN_Connect.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Connect.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Connect.TabIndex = 241
        Me.BTN_Connect.TabStop = False
        '
        'BTN_Trade
        '
        Me.BTN_Trade.BackColor = System.Drawing.Color.Black
        Me.BTN_Trade.Location = New System.Drawing.Point(898, 20)
        Me.BTN_Trade.Name = "BTN_Trade"
        Me.BTN_Trade.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Trade.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Trade.TabIndex = 239
        Me.BTN_Trade.TabStop = False
        '
        'BTN_Command5
        '
        Me.BTN_Command5.BackColor = System.Drawing.Color.Black
        Me.BTN_Command5.Location = New System.Drawing.Point(279, 21)
        Me.BTN_Command5.Name = "BTN_Command5"
        Me.BTN_Command5.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Command5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command5.TabIndex = 237
        Me.BTN_Command5.TabStop = False
        '
        'BTN_Command3
        '
        Me.BTN_Command3.BackColor = System.Drawing.Color.Black
        Me.BTN_Command3.Location = New System.Drawing.Point(167, 21)
        Me.BTN_Command3.Name = "BTN_Command3"
        Me.BTN_Command3.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Command3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command3.TabIndex = 235
        Me.BTN_Command3.TabStop = False
        '
        'BTN_Command4
        '
        Me.BTN_Command4.BackColor = System.Drawing.Color.Black
        Me.BTN_Command4.Location = New System.Drawing.Point(223, 21)
        Me.BTN_Command4.Name = "BTN_Command4"
        Me.BTN_Command4.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Command4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command4.TabIndex = 233
        Me.BTN_Command4.TabStop = False
        '
        'BTN_Command2
        '
        Me.BTN_Command2.BackColor = System.Drawing.Color.Black
        Me.BTN_Command2.Location = New System.Drawing.Point(111, 21)
        Me.BTN_Command2.Name = "BTN_Command2"
        Me.BTN_Command2.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Command2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command2.TabIndex = 231
        Me.BTN_Command2.TabStop = False
        '
        'BTN_Command1
        '
        Me.BTN_Command1.BackColor = System.Drawing.Color.Black
        Me.BTN_Command1.Location = New System.Drawing.Point(55, 21)
        Me.BTN_Command1.Name = "BTN_Command1"
        Me.BTN_Command1.Size = New System.Drawing.Size(50, 36)
        Me.BTN_Command1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command1.TabIndex = 228
        Me.BTN_Command1.TabStop = False
        '
        'Panel_PositionDisplay
        '
        Me.Panel_PositionDisplay.BackColor = System.Drawing.Color.Black
        Me.Panel_PositionDisplay.Location = New System.Drawing.Point(440, 21)
        Me.Panel_PositionDisplay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_PositionDisplay.Name = "Panel_PositionDisplay"
        Me.Panel_PositionDisplay.Size = New System.Drawing.Size(450, 63)
        Me.Panel_PositionDisplay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Panel_PositionDisplay.TabIndex = 2049
        Me.Panel_PositionDisplay.TabStop = False
        '
        'Panel_DestinationDisplay
        '
        Me.Panel_DestinationDisplay.BackColor = System.Drawing.Color.Black
        Me.Panel_DestinationDisplay.Location = New System.Drawing.Point(1023, 19)
        Me.Panel_DestinationDisplay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_DestinationDisplay.Name = "Panel_DestinationDisplay"
        Me.Panel_DestinationDisplay.Size = New System.Drawing.Size(450, 63)
        Me.Panel_DestinationDisplay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Panel_DestinationDisplay.TabIndex = 2098
        Me.Panel_DestinationDisplay.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(50, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 228
        Me.PictureBox2.TabStop = False
        '
        'POS_Small
        '
        Me.POS_Small.BackColor = System.Drawing.Color.Black
        Me.POS_Small.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.POS_Small.Image = CType(resources.GetObject("POS_Small.Image"), System.Drawing.Image)
        Me.POS_Small.Location = New System.Drawing.Point(443, -5)
        Me.POS_Small.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.POS_Small.Name = "POS_Small"
        Me.POS_Small.Size = New System.Drawing.Size(28, 28)
        Me.POS_Small.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Small.TabIndex = 2044
        Me.POS_Small.TabStop = False
        '
        'DES_GIF
        '
        Me.DES_GIF.BackColor = System.Drawing.Color.Black
        Me.DES_GIF.Location = New System.Drawing.Point(1023, 133)
        Me.DES_GIF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DES_GIF.Name = "DES_GIF"
        Me.DES_GIF.Size = New System.Drawing.Size(88, 88)
        Me.DES_GIF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_GIF.TabIndex = 2101
        Me.DES_GIF.TabStop = False
        Me.DES_GIF.Visible = False
        '
        'PIC_Fuel
        '
        Me.PIC_Fuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_Fuel.Image = CType(resources.GetObject("PIC_Fuel.Image"), System.Drawing.Image)
        Me.PIC_Fuel.Location = New System.Drawing.Point(1444, -8)
        Me.PIC_Fuel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Fuel.Name = "PIC_Fuel"
        Me.PIC_Fuel.Size = New System.Drawing.Size(28, 28)
        Me.PIC_Fuel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC_Fuel.TabIndex = 2102
        Me.PIC_Fuel.TabStop = False
        '
        'TXT_Fuel
        '
        Me.TXT_Fuel.AutoEllipsis = True
        Me.TXT_Fuel.BackColor = System.Drawing.Color.Black
        Me.TXT_Fuel.Font = New System.Drawing.Font("Sintony", 8.999999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Fuel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Fuel.Location = New System.Drawing.Point(1380, -4)
        Me.TXT_Fuel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Fuel.Name = "TXT_Fuel"
        Me.TXT_Fuel.Size = New System.Drawing.Size(65, 28)
        Me.TXT_Fuel.TabIndex = 2105
        Me.TXT_Fuel.Text = "100%"
        Me.TXT_Fuel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_ClipStation
        '
        Me.DES_ClipStation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_ClipStation.Image = CType(resources.GetObject("DES_ClipStation.Image"), System.Drawing.Image)
        Me.DES_ClipStation.Location = New System.Drawing.Point(1190, 89)
        Me.DES_ClipStation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DES_ClipStation.Name = "DES_ClipStation"
        Me.DES_ClipStation.Size = New System.Drawing.Size(28, 28)
        Me.DES_ClipStation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DES_ClipStation.TabIndex = 2110
        Me.DES_ClipStation.TabStop = False
        '
        'DES_ClipSystem
        '
        Me.DES_ClipSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_ClipSystem.Image = CType(resources.GetObject("DES_ClipSystem.Image"), System.Drawing.Image)
        Me.DES_ClipSystem.Location = New System.Drawing.Point(1154, 89)
        Me.DES_ClipSystem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DES_ClipSystem.Name = "DES_ClipSystem"
        Me.DES_ClipSystem.Size = New System.Drawing.Size(28, 28)
        Me.DES_ClipSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DES_ClipSystem.TabIndex = 2109
        Me.DES_ClipSystem.TabStop = False
        '
        'POS_ClipStation
        '
        Me.POS_ClipStation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_ClipStation.Image = CType(resources.GetObject("POS_ClipStation.Image"), System.Drawing.Image)
        Me.POS_ClipStation.Location = New System.Drawing.Point(796, -5)
        Me.POS_ClipStation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.POS_ClipStation.Name = "POS_ClipStation"
        Me.POS_ClipStation.Size = New System.Drawing.Size(28, 28)
        Me.POS_ClipStation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.POS_ClipStation.TabIndex = 2112
        Me.POS_ClipStation.TabStop = False
        '
        'POS_ClipSystem
        '
        Me.POS_ClipSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_ClipSystem.Image = CType(resources.GetObject("POS_ClipSystem.Image"), System.Drawing.Image)
        Me.POS_ClipSystem.Location = New System.Drawing.Point(760, -5)
        Me.POS_ClipSystem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.POS_ClipSystem.Name = "POS_ClipSystem"
        Me.POS_ClipSystem.Size = New System.Drawing.Size(28, 28)
        Me.POS_ClipSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.POS_ClipSystem.TabIndex = 2111
        Me.POS_ClipSystem.TabStop = False
        '
        'Panel_MainUI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(14.0!, 31.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1915, 194)
        Me.Controls.Add(Me.DES_TopLine)
        Me.Controls.Add(Me.POS_TopLine)
        Me.Controls.Add(Me.DES_ClipStation)
        Me.Controls.Add(Me.DES_ClipSystem)
        Me.Controls.Add(Me.POS_ClipStation)
        Me.Controls.Add(Me.POS_ClipSystem)
        Me.Controls.Add(Me.TXT_Fuel)
        Me.Controls.Add(Me.PIC_Fuel)
        Me.Controls.Add(Me.DES_GIF)
        Me.Controls.Add(Me.POS_GIF)
        Me.Controls.Add(Me.Menu_POS_BotLine)
        Me.Controls.Add(Me.Menu_POS_TopLine)
        Me.Controls.Add(Me.BTN_DB_Option2)
        Me.Controls.Add(Me.BTN_DB_Option1)
        Me.Controls.Add(Me.DES_Note)
        Me.Controls.Add(Me.POS_Note)
        Me.Controls.Add(Me.POS_Warning)
        Me.Controls.Add(Me.HUD_Large)
        Me.Controls.Add(Me.HUD_Medium)
        Me.Controls.Add(Me.HUD_Small)
        Me.Controls.Add(Me.BotRightLine)
        Me.Controls.Add(Me.TXT_ShoppingCount)
        Me.Controls.Add(Me.TXT_Date)
        Me.Controls.Add(Me.TXT_Standby)
        Me.Controls.Add(Me.TXT_Time)
        Me.Controls.Add(Me.TopRightLine)
        Me.Controls.Add(Me.BotMidLine)
        Me.Controls.Add(Me.TopMidLine)
        Me.Controls.Add(Me.TopLeftLine)
        Me.Controls.Add(Me.BotLeftLine)
        Me.Controls.Add(Me.Menu_Routes_BotLine)
        Me.Controls.Add(Me.Menu_Routes_TopLine)
        Me.Controls.Add(Me.BTN_Planner)
        Me.Controls.Add(Me.BTN_Finder)
        Me.Controls.Add(Me.Menu_Database_BotLine)
        Me.Controls.Add(Me.Menu_Database_TopLine)
        Me.Controls.Add(Me.Menu_Control_BotLine)
        Me.Controls.Add(Me.Menu_Control_Topline)
        Me.Controls.Add(Me.BTN_DB_Locations)
        Me.Controls.Add(Me.BTN_DB_Wares)
        Me.Controls.Add(Me.BTN_DB_Stations)
        Me.Controls.Add(Me.BTN_Options)
        Me.Controls.Add(Me.BTN_Panel)
        Me.Controls.Add(Me.BTN_Quit)
        Me.Controls.Add(Me.Blender2)
        Me.Controls.Add(Me.Blender3)
        Me.Controls.Add(Me.Blender1)
        Me.Controls.Add(Me.LB_Buttons)
        Me.Controls.Add(Me.TXT_MissionCount)
        Me.Controls.Add(Me.COM_Edit12_WD3)
        Me.Controls.Add(Me.COM_Edit11_WD3)
        Me.Controls.Add(Me.BTN_Command11)
        Me.Controls.Add(Me.BTN_Command12)
        Me.Controls.Add(Me.DES_BottomLine)
        Me.Controls.Add(Me.POS_BottomLine)
        Me.Controls.Add(Me.COM_Edit10_WD3)
        Me.Controls.Add(Me.COM_Edit9_WD3)
        Me.Controls.Add(Me.COM_Edit8_WD3)
        Me.Controls.Add(Me.COM_Edit7_WD3)
        Me.Controls.Add(Me.COM_Edit6_WD3)
        Me.Controls.Add(Me.COM_Edit5_WD3)
        Me.Controls.Add(Me.COM_Edit4_WD3)
        Me.Controls.Add(Me.COM_Edit3_WD3)
        Me.Controls.Add(Me.COM_Edit2_WD3)
        Me.Controls.Add(Me.COM_Edit1_WD3)
        Me.Controls.Add(Me.TXT_Connect_TimeOut)
        Me.Controls.Add(Me.TXT_ConnectInfo)
        Me.Controls.Add(Me.TXT_MenuInfo)
        Me.Controls.Add(Me.BTN_ShipDestination_Mode)
        Me.Controls.Add(Me.BTN_Locked)
        Me.Controls.Add(Me.DISP_POS_State)
        Me.Controls.Add(Me.BTN_Command9)
        Me.Controls.Add(Me.BTN_Command8)
        Me.Controls.Add(Me.BTN_Command10)
        Me.Controls.Add(Me.BTN_Command6)
        Me.Controls.Add(Me.BTN_Command7)
        Me.Controls.Add(Me.BTN_Connect)
        Me.Controls.Add(Me.BTN_Trade)
        Me.Controls.Add(Me.BTN_Command5)
        Me.Controls.Add(Me.BTN_Command3)
        Me.Controls.Add(Me.BTN_Command4)
        Me.Controls.Add(Me.BTN_Command2)
        Me.Controls.Add(Me.BTN_Command1)
        Me.Controls.Add(Me.Panel_PositionDisplay)
        Me.Controls.Add(Me.Panel_DestinationDisplay)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Panel_MainUI"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "1915; 194"
        Me.Text = "VELRELIN MAIN UI"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Silver
        CType(Me.POS_GIF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HUD_Large, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HUD_Medium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HUD_Small, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Blender2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Blender3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Blender1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Connect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Trade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel_PositionDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel_DestinationDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Small, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_GIF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Fuel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_ClipStation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_ClipSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_ClipStation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_ClipSystem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
