Partial Class Panel_Waypoints
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        BTN_Control = New PictureBox()
        BTN_Hide = New PictureBox()
        BTN_Bookmarks = New Label()
        BTN_FlightPlan = New Label()
        Panel_Info = New Label()
        Menu_Indicator = New PictureBox()
        BTN_Waypoints = New Label()
        Bar3 = New Label()
        Bar2 = New Label()
        Bar1 = New Label()
        Panel_ToolTip = New ToolTip(components)
        FRM_FlightPlan = New Panel()
        Label2 = New Label()
        PIC_WPCurrent_WD3 = New Label()
        PIC_WP7_WD1 = New Label()
        PIC_WP6_WD1 = New Label()
        PIC_WP5_WD1 = New Label()
        PIC_WP4_WD1 = New Label()
        PIC_WP3_WD1 = New Label()
        PIC_WP2_WD1 = New Label()
        PIC_WP1_WD1 = New Label()
        Scoop7 = New Label()
        Class7 = New Label()
        Distance7 = New Label()
        Scoop6 = New Label()
        Class6 = New Label()
        Distance6 = New Label()
        Scoop5 = New Label()
        Class5 = New Label()
        Distance5 = New Label()
        Scoop4 = New Label()
        Class4 = New Label()
        Distance4 = New Label()
        Scoop3 = New Label()
        Class3 = New Label()
        Distance3 = New Label()
        Scoop2 = New Label()
        Class2 = New Label()
        Distance2 = New Label()
        Scoop1 = New Label()
        Class1 = New Label()
        TXT_Systems = New Label()
        TXT_Class = New Label()
        TXT_Distance = New Label()
        TXT_Scoop = New Label()
        SB_Waypoints = New VScrollBar()
        Distance1 = New Label()
        WayP7 = New Label()
        WayP6 = New Label()
        WayP5 = New Label()
        WayP4 = New Label()
        WayP3 = New Label()
        WayP2 = New Label()
        WayP1 = New Label()
        Waypoint_Highlight = New Label()
        FRM_Bookmarks = New Panel()
        BTN_Destination6 = New PictureBox()
        BTN_Delete6 = New PictureBox()
        System6 = New Label()
        MDistance6 = New Label()
        Mark6 = New Label()
        Back6 = New Label()
        BTN_Destination5 = New PictureBox()
        BTN_Delete5 = New PictureBox()
        System5 = New Label()
        MDistance5 = New Label()
        Mark5 = New Label()
        Back5 = New Label()
        BTN_Destination4 = New PictureBox()
        BTN_Delete4 = New PictureBox()
        System4 = New Label()
        MDistance4 = New Label()
        Mark4 = New Label()
        Back4 = New Label()
        BTN_Destination3 = New PictureBox()
        BTN_Delete3 = New PictureBox()
        System3 = New Label()
        MDistance3 = New Label()
        Mark3 = New Label()
        Back3 = New Label()
        BTN_Destination2 = New PictureBox()
        BTN_Delete2 = New PictureBox()
        System2 = New Label()
        MDistance2 = New Label()
        Mark2 = New Label()
        Back2 = New Label()
        BTN_Locations = New Label()
        BTN_TradeMarkets = New Label()
        BTN_StarSystems = New Label()
        Label1 = New Label()
        BTN_Destination1 = New PictureBox()
        BTN_Delete1 = New PictureBox()
        System1 = New Label()
        SRT_BM_Name = New Label()
        SRT_BM_System = New Label()
        SRT_BM_Distance = New Label()
        SB_Bookmarks = New VScrollBar()
        MDistance1 = New Label()
        Mark1 = New Label()
        Back1 = New Label()
        Bookmark_Highlight = New Label()
        BTN_Waypoints_Botline = New Label()
        BTN_Waypoints_TopLine = New Label()
        CType(BTN_Control, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTN_Hide, ComponentModel.ISupportInitialize).BeginInit()
        CType(Menu_Indicator, ComponentModel.ISupportInitialize).BeginInit()
        FRM_FlightPlan.SuspendLayout()
        FRM_Bookmarks.SuspendLayout()
        CType(BTN_Destination6, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTN_Delete6, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTN_Destination5, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTN_Delete5, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTN_Destination4, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTN_Delete4, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTN_Destination3, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTN_Delete3, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTN_Destination2, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTN_Delete2, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTN_Destination1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTN_Delete1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BTN_Control
        ' 
        BTN_Control.BackColor = Color.Black
        BTN_Control.BorderStyle = BorderStyle.FixedSingle
        BTN_Control.Cursor = Cursors.Default
        BTN_Control.Image = My.Resources.Resources.Options
        BTN_Control.Location = New Point(0, 0)
        BTN_Control.Name = "BTN_Control"
        BTN_Control.Size = New Size(30, 30)
        BTN_Control.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Control.TabIndex = 1874
        BTN_Control.TabStop = False
        ' 
        ' BTN_Hide
        ' 
        BTN_Hide.BackColor = Color.Black
        BTN_Hide.BorderStyle = BorderStyle.FixedSingle
        BTN_Hide.Cursor = Cursors.Default
        BTN_Hide.Image = My.Resources.Resources.close
        BTN_Hide.Location = New Point(620, 0)
        BTN_Hide.Name = "BTN_Hide"
        BTN_Hide.Size = New Size(30, 30)
        BTN_Hide.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Hide.TabIndex = 1875
        BTN_Hide.TabStop = False
        ' 
        ' BTN_Bookmarks
        ' 
        BTN_Bookmarks.AutoEllipsis = True
        BTN_Bookmarks.BackColor = Color.Black
        BTN_Bookmarks.BorderStyle = BorderStyle.FixedSingle
        BTN_Bookmarks.FlatStyle = FlatStyle.Flat
        BTN_Bookmarks.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_Bookmarks.ForeColor = Color.White
        BTN_Bookmarks.Location = New Point(410, 0)
        BTN_Bookmarks.Margin = New Padding(4, 0, 4, 0)
        BTN_Bookmarks.Name = "BTN_Bookmarks"
        BTN_Bookmarks.Size = New Size(200, 30)
        BTN_Bookmarks.TabIndex = 1873
        BTN_Bookmarks.Text = "BOOKMARKS"
        BTN_Bookmarks.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_FlightPlan
        ' 
        BTN_FlightPlan.AutoEllipsis = True
        BTN_FlightPlan.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BTN_FlightPlan.BorderStyle = BorderStyle.FixedSingle
        BTN_FlightPlan.FlatStyle = FlatStyle.Flat
        BTN_FlightPlan.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_FlightPlan.ForeColor = Color.Black
        BTN_FlightPlan.Location = New Point(40, 0)
        BTN_FlightPlan.Margin = New Padding(4, 0, 4, 0)
        BTN_FlightPlan.Name = "BTN_FlightPlan"
        BTN_FlightPlan.Size = New Size(200, 30)
        BTN_FlightPlan.TabIndex = 1872
        BTN_FlightPlan.Text = "FLIGHT PLAN"
        BTN_FlightPlan.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Panel_Info
        ' 
        Panel_Info.AutoEllipsis = True
        Panel_Info.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Panel_Info.BorderStyle = BorderStyle.FixedSingle
        Panel_Info.FlatStyle = FlatStyle.Flat
        Panel_Info.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Panel_Info.ForeColor = Color.Black
        Panel_Info.Location = New Point(265, 0)
        Panel_Info.Margin = New Padding(4, 0, 4, 0)
        Panel_Info.Name = "Panel_Info"
        Panel_Info.Size = New Size(120, 30)
        Panel_Info.TabIndex = 1871
        Panel_Info.Text = "WAYPOINTS"
        Panel_Info.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Menu_Indicator
        ' 
        Menu_Indicator.BackColor = Color.Black
        Menu_Indicator.BorderStyle = BorderStyle.FixedSingle
        Menu_Indicator.Cursor = Cursors.Default
        Menu_Indicator.Image = My.Resources.Resources._3DBar
        Menu_Indicator.Location = New Point(235, 6)
        Menu_Indicator.Name = "Menu_Indicator"
        Menu_Indicator.Size = New Size(34, 18)
        Menu_Indicator.SizeMode = PictureBoxSizeMode.Zoom
        Menu_Indicator.TabIndex = 1876
        Menu_Indicator.TabStop = False
        ' 
        ' BTN_Waypoints
        ' 
        BTN_Waypoints.BackColor = Color.Black
        BTN_Waypoints.FlatStyle = FlatStyle.Flat
        BTN_Waypoints.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_Waypoints.ForeColor = Color.White
        BTN_Waypoints.Location = New Point(245, 341)
        BTN_Waypoints.Margin = New Padding(4, 0, 4, 0)
        BTN_Waypoints.Name = "BTN_Waypoints"
        BTN_Waypoints.Size = New Size(160, 22)
        BTN_Waypoints.TabIndex = 1881
        BTN_Waypoints.Text = "WAYPOINTS"
        BTN_Waypoints.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Bar3
        ' 
        Bar3.BackColor = Color.Black
        Bar3.FlatStyle = FlatStyle.Flat
        Bar3.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Bar3.ForeColor = Color.White
        Bar3.Image = My.Resources.Resources._3DHBar
        Bar3.Location = New Point(488, 315)
        Bar3.Margin = New Padding(4, 0, 4, 0)
        Bar3.Name = "Bar3"
        Bar3.Size = New Size(24, 50)
        Bar3.TabIndex = 1880
        Bar3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Bar2
        ' 
        Bar2.BackColor = Color.Black
        Bar2.FlatStyle = FlatStyle.Flat
        Bar2.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Bar2.ForeColor = Color.White
        Bar2.Image = My.Resources.Resources._3DHBar
        Bar2.Location = New Point(313, 315)
        Bar2.Margin = New Padding(4, 0, 4, 0)
        Bar2.Name = "Bar2"
        Bar2.Size = New Size(24, 50)
        Bar2.TabIndex = 1878
        Bar2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Bar1
        ' 
        Bar1.BackColor = Color.Black
        Bar1.FlatStyle = FlatStyle.Flat
        Bar1.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Bar1.ForeColor = Color.White
        Bar1.Image = My.Resources.Resources._3DHBar
        Bar1.Location = New Point(138, 315)
        Bar1.Margin = New Padding(4, 0, 4, 0)
        Bar1.Name = "Bar1"
        Bar1.Size = New Size(24, 50)
        Bar1.TabIndex = 1877
        Bar1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' FRM_FlightPlan
        ' 
        FRM_FlightPlan.BackColor = Color.Black
        FRM_FlightPlan.BorderStyle = BorderStyle.Fixed3D
        FRM_FlightPlan.Controls.Add(Label2)
        FRM_FlightPlan.Controls.Add(PIC_WPCurrent_WD3)
        FRM_FlightPlan.Controls.Add(PIC_WP7_WD1)
        FRM_FlightPlan.Controls.Add(PIC_WP6_WD1)
        FRM_FlightPlan.Controls.Add(PIC_WP5_WD1)
        FRM_FlightPlan.Controls.Add(PIC_WP4_WD1)
        FRM_FlightPlan.Controls.Add(PIC_WP3_WD1)
        FRM_FlightPlan.Controls.Add(PIC_WP2_WD1)
        FRM_FlightPlan.Controls.Add(PIC_WP1_WD1)
        FRM_FlightPlan.Controls.Add(Scoop7)
        FRM_FlightPlan.Controls.Add(Class7)
        FRM_FlightPlan.Controls.Add(Distance7)
        FRM_FlightPlan.Controls.Add(Scoop6)
        FRM_FlightPlan.Controls.Add(Class6)
        FRM_FlightPlan.Controls.Add(Distance6)
        FRM_FlightPlan.Controls.Add(Scoop5)
        FRM_FlightPlan.Controls.Add(Class5)
        FRM_FlightPlan.Controls.Add(Distance5)
        FRM_FlightPlan.Controls.Add(Scoop4)
        FRM_FlightPlan.Controls.Add(Class4)
        FRM_FlightPlan.Controls.Add(Distance4)
        FRM_FlightPlan.Controls.Add(Scoop3)
        FRM_FlightPlan.Controls.Add(Class3)
        FRM_FlightPlan.Controls.Add(Distance3)
        FRM_FlightPlan.Controls.Add(Scoop2)
        FRM_FlightPlan.Controls.Add(Class2)
        FRM_FlightPlan.Controls.Add(Distance2)
        FRM_FlightPlan.Controls.Add(Scoop1)
        FRM_FlightPlan.Controls.Add(Class1)
        FRM_FlightPlan.Controls.Add(TXT_Systems)
        FRM_FlightPlan.Controls.Add(TXT_Class)
        FRM_FlightPlan.Controls.Add(TXT_Distance)
        FRM_FlightPlan.Controls.Add(TXT_Scoop)
        FRM_FlightPlan.Controls.Add(SB_Waypoints)
        FRM_FlightPlan.Controls.Add(Distance1)
        FRM_FlightPlan.Controls.Add(WayP7)
        FRM_FlightPlan.Controls.Add(WayP6)
        FRM_FlightPlan.Controls.Add(WayP5)
        FRM_FlightPlan.Controls.Add(WayP4)
        FRM_FlightPlan.Controls.Add(WayP3)
        FRM_FlightPlan.Controls.Add(WayP2)
        FRM_FlightPlan.Controls.Add(WayP1)
        FRM_FlightPlan.Controls.Add(Waypoint_Highlight)
        FRM_FlightPlan.ForeColor = Color.White
        FRM_FlightPlan.Location = New Point(0, 30)
        FRM_FlightPlan.Name = "FRM_FlightPlan"
        FRM_FlightPlan.Size = New Size(650, 290)
        FRM_FlightPlan.TabIndex = 1882
        ' 
        ' Label2
        ' 
        Label2.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label2.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label2.ForeColor = Color.Black
        Label2.Location = New Point(6, 26)
        Label2.Margin = New Padding(4, 0, 4, 0)
        Label2.Name = "Label2"
        Label2.Size = New Size(613, 1)
        Label2.TabIndex = 1953
        Label2.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' PIC_WPCurrent_WD3
        ' 
        PIC_WPCurrent_WD3.BackColor = Color.Black
        PIC_WPCurrent_WD3.Font = New Font("Wingdings 3", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(2))
        PIC_WPCurrent_WD3.ForeColor = Color.Red
        PIC_WPCurrent_WD3.Location = New Point(6, 66)
        PIC_WPCurrent_WD3.Margin = New Padding(4, 0, 4, 0)
        PIC_WPCurrent_WD3.Name = "PIC_WPCurrent_WD3"
        PIC_WPCurrent_WD3.Size = New Size(30, 30)
        PIC_WPCurrent_WD3.TabIndex = 1952
        PIC_WPCurrent_WD3.Text = "u"
        PIC_WPCurrent_WD3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PIC_WP7_WD1
        ' 
        PIC_WP7_WD1.BackColor = Color.Black
        PIC_WP7_WD1.Font = New Font("Wingdings", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(2))
        PIC_WP7_WD1.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        PIC_WP7_WD1.Location = New Point(6, 249)
        PIC_WP7_WD1.Margin = New Padding(4, 0, 4, 0)
        PIC_WP7_WD1.Name = "PIC_WP7_WD1"
        PIC_WP7_WD1.Size = New Size(30, 30)
        PIC_WP7_WD1.TabIndex = 1950
        PIC_WP7_WD1.Text = "v"
        PIC_WP7_WD1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PIC_WP6_WD1
        ' 
        PIC_WP6_WD1.BackColor = Color.Black
        PIC_WP6_WD1.Font = New Font("Wingdings", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(2))
        PIC_WP6_WD1.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        PIC_WP6_WD1.Location = New Point(6, 213)
        PIC_WP6_WD1.Margin = New Padding(4, 0, 4, 0)
        PIC_WP6_WD1.Name = "PIC_WP6_WD1"
        PIC_WP6_WD1.Size = New Size(30, 30)
        PIC_WP6_WD1.TabIndex = 1949
        PIC_WP6_WD1.Text = "v"
        PIC_WP6_WD1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PIC_WP5_WD1
        ' 
        PIC_WP5_WD1.BackColor = Color.Black
        PIC_WP5_WD1.Font = New Font("Wingdings", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(2))
        PIC_WP5_WD1.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        PIC_WP5_WD1.Location = New Point(6, 177)
        PIC_WP5_WD1.Margin = New Padding(4, 0, 4, 0)
        PIC_WP5_WD1.Name = "PIC_WP5_WD1"
        PIC_WP5_WD1.Size = New Size(30, 30)
        PIC_WP5_WD1.TabIndex = 1948
        PIC_WP5_WD1.Text = "v"
        PIC_WP5_WD1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PIC_WP4_WD1
        ' 
        PIC_WP4_WD1.BackColor = Color.Black
        PIC_WP4_WD1.Font = New Font("Wingdings", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(2))
        PIC_WP4_WD1.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        PIC_WP4_WD1.Location = New Point(6, 141)
        PIC_WP4_WD1.Margin = New Padding(4, 0, 4, 0)
        PIC_WP4_WD1.Name = "PIC_WP4_WD1"
        PIC_WP4_WD1.Size = New Size(30, 30)
        PIC_WP4_WD1.TabIndex = 1947
        PIC_WP4_WD1.Text = "v"
        PIC_WP4_WD1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PIC_WP3_WD1
        ' 
        PIC_WP3_WD1.BackColor = Color.Black
        PIC_WP3_WD1.Font = New Font("Wingdings", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(2))
        PIC_WP3_WD1.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        PIC_WP3_WD1.Location = New Point(6, 105)
        PIC_WP3_WD1.Margin = New Padding(4, 0, 4, 0)
        PIC_WP3_WD1.Name = "PIC_WP3_WD1"
        PIC_WP3_WD1.Size = New Size(30, 30)
        PIC_WP3_WD1.TabIndex = 1946
        PIC_WP3_WD1.Text = "v"
        PIC_WP3_WD1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PIC_WP2_WD1
        ' 
        PIC_WP2_WD1.BackColor = Color.Black
        PIC_WP2_WD1.Font = New Font("Wingdings", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(2))
        PIC_WP2_WD1.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        PIC_WP2_WD1.Location = New Point(6, 69)
        PIC_WP2_WD1.Margin = New Padding(4, 0, 4, 0)
        PIC_WP2_WD1.Name = "PIC_WP2_WD1"
        PIC_WP2_WD1.Size = New Size(30, 30)
        PIC_WP2_WD1.TabIndex = 1944
        PIC_WP2_WD1.Text = "v"
        PIC_WP2_WD1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PIC_WP1_WD1
        ' 
        PIC_WP1_WD1.BackColor = Color.Black
        PIC_WP1_WD1.Font = New Font("Wingdings", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(2))
        PIC_WP1_WD1.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        PIC_WP1_WD1.Location = New Point(6, 33)
        PIC_WP1_WD1.Margin = New Padding(4, 0, 4, 0)
        PIC_WP1_WD1.Name = "PIC_WP1_WD1"
        PIC_WP1_WD1.Size = New Size(30, 30)
        PIC_WP1_WD1.TabIndex = 1943
        PIC_WP1_WD1.Text = "v"
        PIC_WP1_WD1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Scoop7
        ' 
        Scoop7.BackColor = Color.Black
        Scoop7.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Scoop7.ForeColor = Color.White
        Scoop7.Location = New Point(430, 249)
        Scoop7.Margin = New Padding(4, 0, 4, 0)
        Scoop7.Name = "Scoop7"
        Scoop7.Size = New Size(80, 30)
        Scoop7.TabIndex = 1941
        Scoop7.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Class7
        ' 
        Class7.AutoEllipsis = True
        Class7.BackColor = Color.Black
        Class7.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Class7.ForeColor = Color.White
        Class7.Location = New Point(304, 249)
        Class7.Margin = New Padding(4, 0, 4, 0)
        Class7.Name = "Class7"
        Class7.Size = New Size(125, 30)
        Class7.TabIndex = 1942
        Class7.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Distance7
        ' 
        Distance7.BackColor = Color.Black
        Distance7.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Distance7.ForeColor = Color.White
        Distance7.Location = New Point(509, 249)
        Distance7.Margin = New Padding(4, 0, 4, 0)
        Distance7.Name = "Distance7"
        Distance7.Size = New Size(110, 30)
        Distance7.TabIndex = 1940
        Distance7.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Scoop6
        ' 
        Scoop6.BackColor = Color.Black
        Scoop6.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Scoop6.ForeColor = Color.White
        Scoop6.Location = New Point(430, 213)
        Scoop6.Margin = New Padding(4, 0, 4, 0)
        Scoop6.Name = "Scoop6"
        Scoop6.Size = New Size(80, 30)
        Scoop6.TabIndex = 1937
        Scoop6.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Class6
        ' 
        Class6.AutoEllipsis = True
        Class6.BackColor = Color.Black
        Class6.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Class6.ForeColor = Color.White
        Class6.Location = New Point(304, 213)
        Class6.Margin = New Padding(4, 0, 4, 0)
        Class6.Name = "Class6"
        Class6.Size = New Size(125, 30)
        Class6.TabIndex = 1938
        Class6.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Distance6
        ' 
        Distance6.BackColor = Color.Black
        Distance6.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Distance6.ForeColor = Color.White
        Distance6.Location = New Point(509, 213)
        Distance6.Margin = New Padding(4, 0, 4, 0)
        Distance6.Name = "Distance6"
        Distance6.Size = New Size(110, 30)
        Distance6.TabIndex = 1936
        Distance6.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Scoop5
        ' 
        Scoop5.BackColor = Color.Black
        Scoop5.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Scoop5.ForeColor = Color.White
        Scoop5.Location = New Point(430, 177)
        Scoop5.Margin = New Padding(4, 0, 4, 0)
        Scoop5.Name = "Scoop5"
        Scoop5.Size = New Size(80, 30)
        Scoop5.TabIndex = 1933
        Scoop5.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Class5
        ' 
        Class5.AutoEllipsis = True
        Class5.BackColor = Color.Black
        Class5.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Class5.ForeColor = Color.White
        Class5.Location = New Point(304, 177)
        Class5.Margin = New Padding(4, 0, 4, 0)
        Class5.Name = "Class5"
        Class5.Size = New Size(125, 30)
        Class5.TabIndex = 1934
        Class5.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Distance5
        ' 
        Distance5.BackColor = Color.Black
        Distance5.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Distance5.ForeColor = Color.White
        Distance5.Location = New Point(509, 177)
        Distance5.Margin = New Padding(4, 0, 4, 0)
        Distance5.Name = "Distance5"
        Distance5.Size = New Size(110, 30)
        Distance5.TabIndex = 1932
        Distance5.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Scoop4
        ' 
        Scoop4.BackColor = Color.Black
        Scoop4.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Scoop4.ForeColor = Color.White
        Scoop4.Location = New Point(430, 141)
        Scoop4.Margin = New Padding(4, 0, 4, 0)
        Scoop4.Name = "Scoop4"
        Scoop4.Size = New Size(80, 30)
        Scoop4.TabIndex = 1929
        Scoop4.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Class4
        ' 
        Class4.AutoEllipsis = True
        Class4.BackColor = Color.Black
        Class4.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Class4.ForeColor = Color.White
        Class4.Location = New Point(304, 141)
        Class4.Margin = New Padding(4, 0, 4, 0)
        Class4.Name = "Class4"
        Class4.Size = New Size(125, 30)
        Class4.TabIndex = 1930
        Class4.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Distance4
        ' 
        Distance4.BackColor = Color.Black
        Distance4.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Distance4.ForeColor = Color.White
        Distance4.Location = New Point(509, 141)
        Distance4.Margin = New Padding(4, 0, 4, 0)
        Distance4.Name = "Distance4"
        Distance4.Size = New Size(110, 30)
        Distance4.TabIndex = 1928
        Distance4.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Scoop3
        ' 
        Scoop3.BackColor = Color.Black
        Scoop3.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Scoop3.ForeColor = Color.White
        Scoop3.Location = New Point(430, 105)
        Scoop3.Margin = New Padding(4, 0, 4, 0)
        Scoop3.Name = "Scoop3"
        Scoop3.Size = New Size(80, 30)
        Scoop3.TabIndex = 1925
        Scoop3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Class3
        ' 
        Class3.AutoEllipsis = True
        Class3.BackColor = Color.Black
        Class3.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Class3.ForeColor = Color.White
        Class3.Location = New Point(304, 105)
        Class3.Margin = New Padding(4, 0, 4, 0)
        Class3.Name = "Class3"
        Class3.Size = New Size(125, 30)
        Class3.TabIndex = 1926
        Class3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Distance3
        ' 
        Distance3.BackColor = Color.Black
        Distance3.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Distance3.ForeColor = Color.White
        Distance3.Location = New Point(509, 105)
        Distance3.Margin = New Padding(4, 0, 4, 0)
        Distance3.Name = "Distance3"
        Distance3.Size = New Size(110, 30)
        Distance3.TabIndex = 1924
        Distance3.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Scoop2
        ' 
        Scoop2.BackColor = Color.Black
        Scoop2.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Scoop2.ForeColor = Color.White
        Scoop2.Location = New Point(430, 69)
        Scoop2.Margin = New Padding(4, 0, 4, 0)
        Scoop2.Name = "Scoop2"
        Scoop2.Size = New Size(80, 30)
        Scoop2.TabIndex = 1921
        Scoop2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Class2
        ' 
        Class2.AutoEllipsis = True
        Class2.BackColor = Color.Black
        Class2.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Class2.ForeColor = Color.White
        Class2.Location = New Point(304, 69)
        Class2.Margin = New Padding(4, 0, 4, 0)
        Class2.Name = "Class2"
        Class2.Size = New Size(125, 30)
        Class2.TabIndex = 1922
        Class2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Distance2
        ' 
        Distance2.BackColor = Color.Black
        Distance2.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Distance2.ForeColor = Color.White
        Distance2.Location = New Point(509, 69)
        Distance2.Margin = New Padding(4, 0, 4, 0)
        Distance2.Name = "Distance2"
        Distance2.Size = New Size(110, 30)
        Distance2.TabIndex = 1920
        Distance2.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Scoop1
        ' 
        Scoop1.BackColor = Color.Black
        Scoop1.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Scoop1.ForeColor = Color.White
        Scoop1.Location = New Point(430, 33)
        Scoop1.Margin = New Padding(4, 0, 4, 0)
        Scoop1.Name = "Scoop1"
        Scoop1.Size = New Size(80, 30)
        Scoop1.TabIndex = 1916
        Scoop1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Class1
        ' 
        Class1.AutoEllipsis = True
        Class1.BackColor = Color.Black
        Class1.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Class1.ForeColor = Color.White
        Class1.Location = New Point(304, 33)
        Class1.Margin = New Padding(4, 0, 4, 0)
        Class1.Name = "Class1"
        Class1.Size = New Size(125, 30)
        Class1.TabIndex = 1917
        Class1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' TXT_Systems
        ' 
        TXT_Systems.BackColor = Color.Black
        TXT_Systems.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_Systems.ForeColor = Color.White
        TXT_Systems.Location = New Point(42, 6)
        TXT_Systems.Margin = New Padding(4, 0, 4, 0)
        TXT_Systems.Name = "TXT_Systems"
        TXT_Systems.Size = New Size(256, 20)
        TXT_Systems.TabIndex = 1911
        TXT_Systems.Text = "STAR SYSTEM NAME"
        TXT_Systems.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' TXT_Class
        ' 
        TXT_Class.BackColor = Color.Black
        TXT_Class.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_Class.ForeColor = Color.White
        TXT_Class.Location = New Point(304, 6)
        TXT_Class.Margin = New Padding(4, 0, 4, 0)
        TXT_Class.Name = "TXT_Class"
        TXT_Class.Size = New Size(120, 20)
        TXT_Class.TabIndex = 1915
        TXT_Class.Text = "CLASS"
        TXT_Class.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' TXT_Distance
        ' 
        TXT_Distance.BackColor = Color.Black
        TXT_Distance.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_Distance.ForeColor = Color.White
        TXT_Distance.Location = New Point(511, 6)
        TXT_Distance.Margin = New Padding(4, 0, 4, 0)
        TXT_Distance.Name = "TXT_Distance"
        TXT_Distance.Size = New Size(108, 20)
        TXT_Distance.TabIndex = 1912
        TXT_Distance.Text = "DISTANCE"
        TXT_Distance.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' TXT_Scoop
        ' 
        TXT_Scoop.BackColor = Color.Black
        TXT_Scoop.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_Scoop.ForeColor = Color.White
        TXT_Scoop.Location = New Point(430, 6)
        TXT_Scoop.Margin = New Padding(4, 0, 4, 0)
        TXT_Scoop.Name = "TXT_Scoop"
        TXT_Scoop.Size = New Size(75, 20)
        TXT_Scoop.TabIndex = 1914
        TXT_Scoop.Text = "SCOOP"
        TXT_Scoop.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SB_Waypoints
        ' 
        SB_Waypoints.LargeChange = 1
        SB_Waypoints.Location = New Point(627, 33)
        SB_Waypoints.Name = "SB_Waypoints"
        SB_Waypoints.Size = New Size(14, 246)
        SB_Waypoints.TabIndex = 1909
        ' 
        ' Distance1
        ' 
        Distance1.BackColor = Color.Black
        Distance1.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Distance1.ForeColor = Color.White
        Distance1.Location = New Point(509, 33)
        Distance1.Margin = New Padding(4, 0, 4, 0)
        Distance1.Name = "Distance1"
        Distance1.Size = New Size(110, 30)
        Distance1.TabIndex = 1913
        Distance1.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' WayP7
        ' 
        WayP7.BackColor = Color.Black
        WayP7.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        WayP7.ForeColor = Color.White
        WayP7.Location = New Point(42, 249)
        WayP7.Margin = New Padding(4, 0, 4, 0)
        WayP7.Name = "WayP7"
        WayP7.Size = New Size(577, 30)
        WayP7.TabIndex = 1939
        WayP7.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' WayP6
        ' 
        WayP6.BackColor = Color.Black
        WayP6.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        WayP6.ForeColor = Color.White
        WayP6.Location = New Point(42, 213)
        WayP6.Margin = New Padding(4, 0, 4, 0)
        WayP6.Name = "WayP6"
        WayP6.Size = New Size(577, 30)
        WayP6.TabIndex = 1935
        WayP6.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' WayP5
        ' 
        WayP5.BackColor = Color.Black
        WayP5.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        WayP5.ForeColor = Color.White
        WayP5.Location = New Point(42, 177)
        WayP5.Margin = New Padding(4, 0, 4, 0)
        WayP5.Name = "WayP5"
        WayP5.Size = New Size(577, 30)
        WayP5.TabIndex = 1931
        WayP5.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' WayP4
        ' 
        WayP4.BackColor = Color.Black
        WayP4.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        WayP4.ForeColor = Color.White
        WayP4.Location = New Point(42, 141)
        WayP4.Margin = New Padding(4, 0, 4, 0)
        WayP4.Name = "WayP4"
        WayP4.Size = New Size(577, 30)
        WayP4.TabIndex = 1927
        WayP4.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' WayP3
        ' 
        WayP3.BackColor = Color.Black
        WayP3.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        WayP3.ForeColor = Color.White
        WayP3.Location = New Point(42, 105)
        WayP3.Margin = New Padding(4, 0, 4, 0)
        WayP3.Name = "WayP3"
        WayP3.Size = New Size(577, 30)
        WayP3.TabIndex = 1923
        WayP3.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' WayP2
        ' 
        WayP2.BackColor = Color.Black
        WayP2.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        WayP2.ForeColor = Color.White
        WayP2.Location = New Point(42, 69)
        WayP2.Margin = New Padding(4, 0, 4, 0)
        WayP2.Name = "WayP2"
        WayP2.Size = New Size(577, 30)
        WayP2.TabIndex = 1919
        WayP2.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' WayP1
        ' 
        WayP1.BackColor = Color.Black
        WayP1.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        WayP1.ForeColor = Color.White
        WayP1.Location = New Point(42, 33)
        WayP1.Margin = New Padding(4, 0, 4, 0)
        WayP1.Name = "WayP1"
        WayP1.Size = New Size(577, 30)
        WayP1.TabIndex = 1910
        WayP1.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Waypoint_Highlight
        ' 
        Waypoint_Highlight.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Waypoint_Highlight.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Waypoint_Highlight.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Waypoint_Highlight.Location = New Point(40, 31)
        Waypoint_Highlight.Margin = New Padding(4, 0, 4, 0)
        Waypoint_Highlight.Name = "Waypoint_Highlight"
        Waypoint_Highlight.Size = New Size(581, 34)
        Waypoint_Highlight.TabIndex = 1918
        Waypoint_Highlight.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' FRM_Bookmarks
        ' 
        FRM_Bookmarks.BackColor = Color.Black
        FRM_Bookmarks.BorderStyle = BorderStyle.Fixed3D
        FRM_Bookmarks.Controls.Add(BTN_Destination6)
        FRM_Bookmarks.Controls.Add(BTN_Delete6)
        FRM_Bookmarks.Controls.Add(System6)
        FRM_Bookmarks.Controls.Add(MDistance6)
        FRM_Bookmarks.Controls.Add(Mark6)
        FRM_Bookmarks.Controls.Add(Back6)
        FRM_Bookmarks.Controls.Add(BTN_Destination5)
        FRM_Bookmarks.Controls.Add(BTN_Delete5)
        FRM_Bookmarks.Controls.Add(System5)
        FRM_Bookmarks.Controls.Add(MDistance5)
        FRM_Bookmarks.Controls.Add(Mark5)
        FRM_Bookmarks.Controls.Add(Back5)
        FRM_Bookmarks.Controls.Add(BTN_Destination4)
        FRM_Bookmarks.Controls.Add(BTN_Delete4)
        FRM_Bookmarks.Controls.Add(System4)
        FRM_Bookmarks.Controls.Add(MDistance4)
        FRM_Bookmarks.Controls.Add(Mark4)
        FRM_Bookmarks.Controls.Add(Back4)
        FRM_Bookmarks.Controls.Add(BTN_Destination3)
        FRM_Bookmarks.Controls.Add(BTN_Delete3)
        FRM_Bookmarks.Controls.Add(System3)
        FRM_Bookmarks.Controls.Add(MDistance3)
        FRM_Bookmarks.Controls.Add(Mark3)
        FRM_Bookmarks.Controls.Add(Back3)
        FRM_Bookmarks.Controls.Add(BTN_Destination2)
        FRM_Bookmarks.Controls.Add(BTN_Delete2)
        FRM_Bookmarks.Controls.Add(System2)
        FRM_Bookmarks.Controls.Add(MDistance2)
        FRM_Bookmarks.Controls.Add(Mark2)
        FRM_Bookmarks.Controls.Add(Back2)
        FRM_Bookmarks.Controls.Add(BTN_Locations)
        FRM_Bookmarks.Controls.Add(BTN_TradeMarkets)
        FRM_Bookmarks.Controls.Add(BTN_StarSystems)
        FRM_Bookmarks.Controls.Add(Label1)
        FRM_Bookmarks.Controls.Add(BTN_Destination1)
        FRM_Bookmarks.Controls.Add(BTN_Delete1)
        FRM_Bookmarks.Controls.Add(System1)
        FRM_Bookmarks.Controls.Add(SRT_BM_Name)
        FRM_Bookmarks.Controls.Add(SRT_BM_System)
        FRM_Bookmarks.Controls.Add(SRT_BM_Distance)
        FRM_Bookmarks.Controls.Add(SB_Bookmarks)
        FRM_Bookmarks.Controls.Add(MDistance1)
        FRM_Bookmarks.Controls.Add(Mark1)
        FRM_Bookmarks.Controls.Add(Back1)
        FRM_Bookmarks.Controls.Add(Bookmark_Highlight)
        FRM_Bookmarks.ForeColor = Color.White
        FRM_Bookmarks.Location = New Point(0, 30)
        FRM_Bookmarks.Name = "FRM_Bookmarks"
        FRM_Bookmarks.Size = New Size(650, 290)
        FRM_Bookmarks.TabIndex = 1883
        ' 
        ' BTN_Destination6
        ' 
        BTN_Destination6.BackColor = Color.Black
        BTN_Destination6.BorderStyle = BorderStyle.FixedSingle
        BTN_Destination6.Cursor = Cursors.Default
        BTN_Destination6.Image = My.Resources.Resources.RouteTo
        BTN_Destination6.Location = New Point(565, 252)
        BTN_Destination6.Name = "BTN_Destination6"
        BTN_Destination6.Size = New Size(24, 24)
        BTN_Destination6.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Destination6.TabIndex = 2004
        BTN_Destination6.TabStop = False
        ' 
        ' BTN_Delete6
        ' 
        BTN_Delete6.BackColor = Color.Black
        BTN_Delete6.BorderStyle = BorderStyle.FixedSingle
        BTN_Delete6.Cursor = Cursors.Default
        BTN_Delete6.Image = My.Resources.Resources.close
        BTN_Delete6.Location = New Point(595, 252)
        BTN_Delete6.Name = "BTN_Delete6"
        BTN_Delete6.Size = New Size(24, 24)
        BTN_Delete6.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Delete6.TabIndex = 2003
        BTN_Delete6.TabStop = False
        ' 
        ' System6
        ' 
        System6.AutoEllipsis = True
        System6.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        System6.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        System6.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        System6.Location = New Point(242, 249)
        System6.Margin = New Padding(4, 0, 4, 0)
        System6.Name = "System6"
        System6.Size = New Size(230, 30)
        System6.TabIndex = 2000
        System6.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MDistance6
        ' 
        MDistance6.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        MDistance6.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        MDistance6.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        MDistance6.Location = New Point(478, 249)
        MDistance6.Margin = New Padding(4, 0, 4, 0)
        MDistance6.Name = "MDistance6"
        MDistance6.Size = New Size(85, 30)
        MDistance6.TabIndex = 1999
        MDistance6.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Mark6
        ' 
        Mark6.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        Mark6.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Mark6.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Mark6.Location = New Point(8, 249)
        Mark6.Margin = New Padding(4, 0, 4, 0)
        Mark6.Name = "Mark6"
        Mark6.Size = New Size(230, 30)
        Mark6.TabIndex = 1998
        Mark6.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Back6
        ' 
        Back6.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        Back6.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Back6.ForeColor = Color.White
        Back6.Location = New Point(8, 249)
        Back6.Margin = New Padding(4, 0, 4, 0)
        Back6.Name = "Back6"
        Back6.Size = New Size(613, 30)
        Back6.TabIndex = 2002
        Back6.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' BTN_Destination5
        ' 
        BTN_Destination5.BackColor = Color.Black
        BTN_Destination5.BorderStyle = BorderStyle.FixedSingle
        BTN_Destination5.Cursor = Cursors.Default
        BTN_Destination5.Image = My.Resources.Resources.RouteTo
        BTN_Destination5.Location = New Point(565, 216)
        BTN_Destination5.Name = "BTN_Destination5"
        BTN_Destination5.Size = New Size(24, 24)
        BTN_Destination5.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Destination5.TabIndex = 1997
        BTN_Destination5.TabStop = False
        ' 
        ' BTN_Delete5
        ' 
        BTN_Delete5.BackColor = Color.Black
        BTN_Delete5.BorderStyle = BorderStyle.FixedSingle
        BTN_Delete5.Cursor = Cursors.Default
        BTN_Delete5.Image = My.Resources.Resources.close
        BTN_Delete5.Location = New Point(595, 216)
        BTN_Delete5.Name = "BTN_Delete5"
        BTN_Delete5.Size = New Size(24, 24)
        BTN_Delete5.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Delete5.TabIndex = 1996
        BTN_Delete5.TabStop = False
        ' 
        ' System5
        ' 
        System5.AutoEllipsis = True
        System5.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        System5.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        System5.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        System5.Location = New Point(242, 213)
        System5.Margin = New Padding(4, 0, 4, 0)
        System5.Name = "System5"
        System5.Size = New Size(230, 30)
        System5.TabIndex = 1993
        System5.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MDistance5
        ' 
        MDistance5.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        MDistance5.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        MDistance5.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        MDistance5.Location = New Point(478, 213)
        MDistance5.Margin = New Padding(4, 0, 4, 0)
        MDistance5.Name = "MDistance5"
        MDistance5.Size = New Size(85, 30)
        MDistance5.TabIndex = 1992
        MDistance5.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Mark5
        ' 
        Mark5.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        Mark5.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Mark5.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Mark5.Location = New Point(8, 213)
        Mark5.Margin = New Padding(4, 0, 4, 0)
        Mark5.Name = "Mark5"
        Mark5.Size = New Size(230, 30)
        Mark5.TabIndex = 1991
        Mark5.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Back5
        ' 
        Back5.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        Back5.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Back5.ForeColor = Color.White
        Back5.Location = New Point(8, 213)
        Back5.Margin = New Padding(4, 0, 4, 0)
        Back5.Name = "Back5"
        Back5.Size = New Size(613, 30)
        Back5.TabIndex = 1995
        Back5.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' BTN_Destination4
        ' 
        BTN_Destination4.BackColor = Color.Black
        BTN_Destination4.BorderStyle = BorderStyle.FixedSingle
        BTN_Destination4.Cursor = Cursors.Default
        BTN_Destination4.Image = My.Resources.Resources.RouteTo
        BTN_Destination4.Location = New Point(565, 180)
        BTN_Destination4.Name = "BTN_Destination4"
        BTN_Destination4.Size = New Size(24, 24)
        BTN_Destination4.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Destination4.TabIndex = 1990
        BTN_Destination4.TabStop = False
        ' 
        ' BTN_Delete4
        ' 
        BTN_Delete4.BackColor = Color.Black
        BTN_Delete4.BorderStyle = BorderStyle.FixedSingle
        BTN_Delete4.Cursor = Cursors.Default
        BTN_Delete4.Image = My.Resources.Resources.close
        BTN_Delete4.Location = New Point(595, 180)
        BTN_Delete4.Name = "BTN_Delete4"
        BTN_Delete4.Size = New Size(24, 24)
        BTN_Delete4.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Delete4.TabIndex = 1989
        BTN_Delete4.TabStop = False
        ' 
        ' System4
        ' 
        System4.AutoEllipsis = True
        System4.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        System4.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        System4.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        System4.Location = New Point(242, 177)
        System4.Margin = New Padding(4, 0, 4, 0)
        System4.Name = "System4"
        System4.Size = New Size(230, 30)
        System4.TabIndex = 1986
        System4.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MDistance4
        ' 
        MDistance4.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        MDistance4.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        MDistance4.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        MDistance4.Location = New Point(478, 177)
        MDistance4.Margin = New Padding(4, 0, 4, 0)
        MDistance4.Name = "MDistance4"
        MDistance4.Size = New Size(85, 30)
        MDistance4.TabIndex = 1985
        MDistance4.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Mark4
        ' 
        Mark4.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        Mark4.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Mark4.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Mark4.Location = New Point(8, 177)
        Mark4.Margin = New Padding(4, 0, 4, 0)
        Mark4.Name = "Mark4"
        Mark4.Size = New Size(230, 30)
        Mark4.TabIndex = 1984
        Mark4.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Back4
        ' 
        Back4.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        Back4.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Back4.ForeColor = Color.White
        Back4.Location = New Point(8, 177)
        Back4.Margin = New Padding(4, 0, 4, 0)
        Back4.Name = "Back4"
        Back4.Size = New Size(613, 30)
        Back4.TabIndex = 1988
        Back4.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' BTN_Destination3
        ' 
        BTN_Destination3.BackColor = Color.Black
        BTN_Destination3.BorderStyle = BorderStyle.FixedSingle
        BTN_Destination3.Cursor = Cursors.Default
        BTN_Destination3.Image = My.Resources.Resources.RouteTo
        BTN_Destination3.Location = New Point(565, 144)
        BTN_Destination3.Name = "BTN_Destination3"
        BTN_Destination3.Size = New Size(24, 24)
        BTN_Destination3.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Destination3.TabIndex = 1983
        BTN_Destination3.TabStop = False
        ' 
        ' BTN_Delete3
        ' 
        BTN_Delete3.BackColor = Color.Black
        BTN_Delete3.BorderStyle = BorderStyle.FixedSingle
        BTN_Delete3.Cursor = Cursors.Default
        BTN_Delete3.Image = My.Resources.Resources.close
        BTN_Delete3.Location = New Point(595, 144)
        BTN_Delete3.Name = "BTN_Delete3"
        BTN_Delete3.Size = New Size(24, 24)
        BTN_Delete3.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Delete3.TabIndex = 1982
        BTN_Delete3.TabStop = False
        ' 
        ' System3
        ' 
        System3.AutoEllipsis = True
        System3.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        System3.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        System3.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        System3.Location = New Point(242, 141)
        System3.Margin = New Padding(4, 0, 4, 0)
        System3.Name = "System3"
        System3.Size = New Size(230, 30)
        System3.TabIndex = 1979
        System3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MDistance3
        ' 
        MDistance3.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        MDistance3.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        MDistance3.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        MDistance3.Location = New Point(478, 141)
        MDistance3.Margin = New Padding(4, 0, 4, 0)
        MDistance3.Name = "MDistance3"
        MDistance3.Size = New Size(85, 30)
        MDistance3.TabIndex = 1978
        MDistance3.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Mark3
        ' 
        Mark3.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        Mark3.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Mark3.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Mark3.Location = New Point(8, 141)
        Mark3.Margin = New Padding(4, 0, 4, 0)
        Mark3.Name = "Mark3"
        Mark3.Size = New Size(230, 30)
        Mark3.TabIndex = 1977
        Mark3.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Back3
        ' 
        Back3.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        Back3.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Back3.ForeColor = Color.White
        Back3.Location = New Point(8, 141)
        Back3.Margin = New Padding(4, 0, 4, 0)
        Back3.Name = "Back3"
        Back3.Size = New Size(613, 30)
        Back3.TabIndex = 1981
        Back3.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' BTN_Destination2
        ' 
        BTN_Destination2.BackColor = Color.Black
        BTN_Destination2.BorderStyle = BorderStyle.FixedSingle
        BTN_Destination2.Cursor = Cursors.Default
        BTN_Destination2.Image = My.Resources.Resources.RouteTo
        BTN_Destination2.Location = New Point(565, 108)
        BTN_Destination2.Name = "BTN_Destination2"
        BTN_Destination2.Size = New Size(24, 24)
        BTN_Destination2.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Destination2.TabIndex = 1976
        BTN_Destination2.TabStop = False
        ' 
        ' BTN_Delete2
        ' 
        BTN_Delete2.BackColor = Color.Black
        BTN_Delete2.BorderStyle = BorderStyle.FixedSingle
        BTN_Delete2.Cursor = Cursors.Default
        BTN_Delete2.Image = My.Resources.Resources.close
        BTN_Delete2.Location = New Point(595, 108)
        BTN_Delete2.Name = "BTN_Delete2"
        BTN_Delete2.Size = New Size(24, 24)
        BTN_Delete2.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Delete2.TabIndex = 1975
        BTN_Delete2.TabStop = False
        ' 
        ' System2
        ' 
        System2.AutoEllipsis = True
        System2.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        System2.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        System2.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        System2.Location = New Point(242, 105)
        System2.Margin = New Padding(4, 0, 4, 0)
        System2.Name = "System2"
        System2.Size = New Size(230, 30)
        System2.TabIndex = 1972
        System2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MDistance2
        ' 
        MDistance2.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        MDistance2.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        MDistance2.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        MDistance2.Location = New Point(478, 105)
        MDistance2.Margin = New Padding(4, 0, 4, 0)
        MDistance2.Name = "MDistance2"
        MDistance2.Size = New Size(85, 30)
        MDistance2.TabIndex = 1971
        MDistance2.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Mark2
        ' 
        Mark2.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        Mark2.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Mark2.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Mark2.Location = New Point(8, 105)
        Mark2.Margin = New Padding(4, 0, 4, 0)
        Mark2.Name = "Mark2"
        Mark2.Size = New Size(230, 30)
        Mark2.TabIndex = 1970
        Mark2.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Back2
        ' 
        Back2.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        Back2.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Back2.ForeColor = Color.White
        Back2.Location = New Point(8, 105)
        Back2.Margin = New Padding(4, 0, 4, 0)
        Back2.Name = "Back2"
        Back2.Size = New Size(613, 30)
        Back2.TabIndex = 1974
        Back2.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' BTN_Locations
        ' 
        BTN_Locations.AutoEllipsis = True
        BTN_Locations.BackColor = Color.Black
        BTN_Locations.BorderStyle = BorderStyle.FixedSingle
        BTN_Locations.FlatStyle = FlatStyle.Flat
        BTN_Locations.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_Locations.ForeColor = Color.White
        BTN_Locations.Location = New Point(431, 11)
        BTN_Locations.Margin = New Padding(4, 0, 4, 0)
        BTN_Locations.Name = "BTN_Locations"
        BTN_Locations.Size = New Size(200, 20)
        BTN_Locations.TabIndex = 1969
        BTN_Locations.Text = "LOCATIONS"
        BTN_Locations.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_TradeMarkets
        ' 
        BTN_TradeMarkets.AutoEllipsis = True
        BTN_TradeMarkets.BackColor = Color.Black
        BTN_TradeMarkets.BorderStyle = BorderStyle.FixedSingle
        BTN_TradeMarkets.FlatStyle = FlatStyle.Flat
        BTN_TradeMarkets.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_TradeMarkets.ForeColor = Color.White
        BTN_TradeMarkets.Location = New Point(223, 11)
        BTN_TradeMarkets.Margin = New Padding(4, 0, 4, 0)
        BTN_TradeMarkets.Name = "BTN_TradeMarkets"
        BTN_TradeMarkets.Size = New Size(200, 20)
        BTN_TradeMarkets.TabIndex = 1968
        BTN_TradeMarkets.Text = "TRADE MARKETS"
        BTN_TradeMarkets.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_StarSystems
        ' 
        BTN_StarSystems.AutoEllipsis = True
        BTN_StarSystems.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BTN_StarSystems.BorderStyle = BorderStyle.FixedSingle
        BTN_StarSystems.FlatStyle = FlatStyle.Flat
        BTN_StarSystems.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_StarSystems.ForeColor = Color.Black
        BTN_StarSystems.Location = New Point(15, 11)
        BTN_StarSystems.Margin = New Padding(4, 0, 4, 0)
        BTN_StarSystems.Name = "BTN_StarSystems"
        BTN_StarSystems.Size = New Size(200, 20)
        BTN_StarSystems.TabIndex = 1955
        BTN_StarSystems.Text = "STAR SYSTEMS"
        BTN_StarSystems.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label1
        ' 
        Label1.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label1.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label1.ForeColor = Color.White
        Label1.Location = New Point(6, 62)
        Label1.Margin = New Padding(4, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(617, 1)
        Label1.TabIndex = 1967
        Label1.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' BTN_Destination1
        ' 
        BTN_Destination1.BackColor = Color.Black
        BTN_Destination1.BorderStyle = BorderStyle.FixedSingle
        BTN_Destination1.Cursor = Cursors.Default
        BTN_Destination1.Image = My.Resources.Resources.RouteTo
        BTN_Destination1.Location = New Point(565, 72)
        BTN_Destination1.Name = "BTN_Destination1"
        BTN_Destination1.Size = New Size(24, 24)
        BTN_Destination1.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Destination1.TabIndex = 1965
        BTN_Destination1.TabStop = False
        ' 
        ' BTN_Delete1
        ' 
        BTN_Delete1.BackColor = Color.Black
        BTN_Delete1.BorderStyle = BorderStyle.FixedSingle
        BTN_Delete1.Cursor = Cursors.Default
        BTN_Delete1.Image = My.Resources.Resources.close
        BTN_Delete1.Location = New Point(595, 72)
        BTN_Delete1.Name = "BTN_Delete1"
        BTN_Delete1.Size = New Size(24, 24)
        BTN_Delete1.SizeMode = PictureBoxSizeMode.Zoom
        BTN_Delete1.TabIndex = 1954
        BTN_Delete1.TabStop = False
        ' 
        ' System1
        ' 
        System1.AutoEllipsis = True
        System1.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        System1.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        System1.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        System1.Location = New Point(242, 69)
        System1.Margin = New Padding(4, 0, 4, 0)
        System1.Name = "System1"
        System1.Size = New Size(230, 30)
        System1.TabIndex = 1917
        System1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SRT_BM_Name
        ' 
        SRT_BM_Name.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SRT_BM_Name.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SRT_BM_Name.ForeColor = Color.Black
        SRT_BM_Name.Location = New Point(6, 42)
        SRT_BM_Name.Margin = New Padding(4, 0, 4, 0)
        SRT_BM_Name.Name = "SRT_BM_Name"
        SRT_BM_Name.Size = New Size(230, 20)
        SRT_BM_Name.TabIndex = 1911
        SRT_BM_Name.Text = "BOOKMARK NAME"
        SRT_BM_Name.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SRT_BM_System
        ' 
        SRT_BM_System.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SRT_BM_System.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SRT_BM_System.ForeColor = Color.Black
        SRT_BM_System.Location = New Point(242, 42)
        SRT_BM_System.Margin = New Padding(4, 0, 4, 0)
        SRT_BM_System.Name = "SRT_BM_System"
        SRT_BM_System.Size = New Size(230, 20)
        SRT_BM_System.TabIndex = 1915
        SRT_BM_System.Text = "STAR SYSTEM"
        SRT_BM_System.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SRT_BM_Distance
        ' 
        SRT_BM_Distance.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SRT_BM_Distance.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SRT_BM_Distance.ForeColor = Color.Black
        SRT_BM_Distance.Location = New Point(478, 42)
        SRT_BM_Distance.Margin = New Padding(4, 0, 4, 0)
        SRT_BM_Distance.Name = "SRT_BM_Distance"
        SRT_BM_Distance.Size = New Size(145, 20)
        SRT_BM_Distance.TabIndex = 1912
        SRT_BM_Distance.Text = "DISTANCE"
        SRT_BM_Distance.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SB_Bookmarks
        ' 
        SB_Bookmarks.LargeChange = 1
        SB_Bookmarks.Location = New Point(627, 69)
        SB_Bookmarks.Name = "SB_Bookmarks"
        SB_Bookmarks.Size = New Size(14, 210)
        SB_Bookmarks.TabIndex = 1909
        ' 
        ' MDistance1
        ' 
        MDistance1.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        MDistance1.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        MDistance1.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        MDistance1.Location = New Point(478, 69)
        MDistance1.Margin = New Padding(4, 0, 4, 0)
        MDistance1.Name = "MDistance1"
        MDistance1.Size = New Size(85, 30)
        MDistance1.TabIndex = 1913
        MDistance1.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Mark1
        ' 
        Mark1.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        Mark1.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Mark1.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Mark1.Location = New Point(8, 69)
        Mark1.Margin = New Padding(4, 0, 4, 0)
        Mark1.Name = "Mark1"
        Mark1.Size = New Size(611, 30)
        Mark1.TabIndex = 1910
        Mark1.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Back1
        ' 
        Back1.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        Back1.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Back1.ForeColor = Color.White
        Back1.Location = New Point(8, 69)
        Back1.Margin = New Padding(4, 0, 4, 0)
        Back1.Name = "Back1"
        Back1.Size = New Size(613, 30)
        Back1.TabIndex = 1919
        Back1.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Bookmark_Highlight
        ' 
        Bookmark_Highlight.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Bookmark_Highlight.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Bookmark_Highlight.ForeColor = Color.White
        Bookmark_Highlight.Location = New Point(6, 67)
        Bookmark_Highlight.Margin = New Padding(4, 0, 4, 0)
        Bookmark_Highlight.Name = "Bookmark_Highlight"
        Bookmark_Highlight.Size = New Size(617, 34)
        Bookmark_Highlight.TabIndex = 1918
        Bookmark_Highlight.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' BTN_Waypoints_Botline
        ' 
        BTN_Waypoints_Botline.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BTN_Waypoints_Botline.Font = New Font("Sintony", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BTN_Waypoints_Botline.ForeColor = Color.Black
        BTN_Waypoints_Botline.Location = New Point(245, 362)
        BTN_Waypoints_Botline.Margin = New Padding(4, 0, 4, 0)
        BTN_Waypoints_Botline.Name = "BTN_Waypoints_Botline"
        BTN_Waypoints_Botline.Size = New Size(160, 2)
        BTN_Waypoints_Botline.TabIndex = 1954
        BTN_Waypoints_Botline.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BTN_Waypoints_TopLine
        ' 
        BTN_Waypoints_TopLine.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BTN_Waypoints_TopLine.Font = New Font("Sintony", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BTN_Waypoints_TopLine.ForeColor = Color.Black
        BTN_Waypoints_TopLine.Location = New Point(245, 341)
        BTN_Waypoints_TopLine.Margin = New Padding(4, 0, 4, 0)
        BTN_Waypoints_TopLine.Name = "BTN_Waypoints_TopLine"
        BTN_Waypoints_TopLine.Size = New Size(160, 1)
        BTN_Waypoints_TopLine.TabIndex = 1953
        BTN_Waypoints_TopLine.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Panel_Waypoints
        ' 
        AutoScaleDimensions = New SizeF(14F, 31F)
        AutoScaleMode = AutoScaleMode.Font
        AutoSize = True
        BackColor = Color.Purple
        ClientSize = New Size(650, 365)
        Controls.Add(FRM_Bookmarks)
        Controls.Add(BTN_Waypoints_Botline)
        Controls.Add(BTN_Waypoints_TopLine)
        Controls.Add(FRM_FlightPlan)
        Controls.Add(BTN_Waypoints)
        Controls.Add(Bar3)
        Controls.Add(Bar2)
        Controls.Add(Bar1)
        Controls.Add(BTN_Control)
        Controls.Add(BTN_Hide)
        Controls.Add(BTN_Bookmarks)
        Controls.Add(BTN_FlightPlan)
        Controls.Add(Panel_Info)
        Controls.Add(Menu_Indicator)
        Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        FormBorderStyle = FormBorderStyle.None
        Margin = New Padding(5)
        Name = "Panel_Waypoints"
        ShowIcon = False
        ShowInTaskbar = False
        Tag = "650; 365"
        Text = "Panel Waypoints"
        TopMost = True
        TransparencyKey = Color.Purple
        CType(BTN_Control, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Hide, ComponentModel.ISupportInitialize).EndInit()
        CType(Menu_Indicator, ComponentModel.ISupportInitialize).EndInit()
        FRM_FlightPlan.ResumeLayout(False)
        FRM_Bookmarks.ResumeLayout(False)
        CType(BTN_Destination6, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Delete6, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Destination5, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Delete5, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Destination4, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Delete4, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Destination3, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Delete3, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Destination2, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Delete2, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Destination1, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Delete1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
