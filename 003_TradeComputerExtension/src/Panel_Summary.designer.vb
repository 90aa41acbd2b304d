Partial Class Panel_Summary
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Summary))
        Me.Notebox = New System.Windows.Forms.TextBox()
        Me.TXT_X = New System.Windows.Forms.Label()
        Me.Value_StarClass = New System.Windows.Forms.Label()
        Me.BTN_Control = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.BTN_Hide = New System.Windows.Forms.Label()
        Me.Summary_BG = New System.Windows.Forms.Label()
        Me.Value_StarSOK = New System.Windows.Forms.Label()
        Me.TXT_Y = New System.Windows.Forms.Label()
        Me.TXT_Z = New System.Windows.Forms.Label()
        Me.Value_StarScoop = New System.Windows.Forms.Label()
        Me.Value_StarZ = New System.Windows.Forms.Label()
        Me.Value_StarY = New System.Windows.Forms.Label()
        Me.Value_StarX = New System.Windows.Forms.Label()
        Me.Value_StarVisits = New System.Windows.Forms.Label()
        Me.Value_StarCount = New System.Windows.Forms.Label()
        Me.Value_StarBodies = New System.Windows.Forms.Label()
        Me.Value_StarLastVisit = New System.Windows.Forms.Label()
        Me.Value_SystemFactionState = New System.Windows.Forms.Label()
        Me.Value_URegs = New System.Windows.Forms.Label()
        Me.Value_RegLocs = New System.Windows.Forms.Label()
        Me.Value_SystemFaction = New System.Windows.Forms.Label()
        Me.Value_SystemGovernment = New System.Windows.Forms.Label()
        Me.Value_SystemSecurity = New System.Windows.Forms.Label()
        Me.Value_SystemAllegiance = New System.Windows.Forms.Label()
        Me.Value_SystemEconomy = New System.Windows.Forms.Label()
        Me.Value_RegSpace = New System.Windows.Forms.Label()
        Me.Value_RegPlanet = New System.Windows.Forms.Label()
        Me.SystemSummaryBlock_Panel = New System.Windows.Forms.Panel()
        Me.Value_AllegiancePic = New System.Windows.Forms.PictureBox()
        Me.StarSystemBlock_Panel = New System.Windows.Forms.Panel()
        Me.StarPicture = New System.Windows.Forms.PictureBox()
        Me.SLB_ScrollBar = New System.Windows.Forms.VScrollBar()
        Me.Value_LocationName1 = New System.Windows.Forms.Label()
        Me.Value_Data1Loc1 = New System.Windows.Forms.Label()
        Me.Value_LocationType1 = New System.Windows.Forms.Label()
        Me.Value_Data2Loc1 = New System.Windows.Forms.Label()
        Me.Value_Data3Loc1 = New System.Windows.Forms.Label()
        Me.Value_Data4Loc1 = New System.Windows.Forms.Label()
        Me.Value_Data5Loc1 = New System.Windows.Forms.Label()
        Me.Value_Data6Loc1 = New System.Windows.Forms.Label()
        Me.Value_Data7Loc1 = New System.Windows.Forms.Label()
        Me.Value_Data8Loc1 = New System.Windows.Forms.Label()
        Me.Value_Data9Loc1 = New System.Windows.Forms.Label()
        Me.SystemSummaryBlock = New System.Windows.Forms.Label()
        Me.StarSystemBlock_Line = New System.Windows.Forms.Label()
        Me.StarSystemBlock = New System.Windows.Forms.Label()
        Me.SystemLocationsBlock_Line = New System.Windows.Forms.Label()
        Me.SystemNotesBlock = New System.Windows.Forms.Label()
        Me.SystemNotesBlock_Line = New System.Windows.Forms.Label()
        Me.SLB_Panel1 = New System.Windows.Forms.Panel()
        Me.PIC1_Service9 = New System.Windows.Forms.PictureBox()
        Me.PIC1_Service8 = New System.Windows.Forms.PictureBox()
        Me.PIC1_Service7 = New System.Windows.Forms.PictureBox()
        Me.PIC1_Service1 = New System.Windows.Forms.PictureBox()
        Me.PIC1_Service2 = New System.Windows.Forms.PictureBox()
        Me.PIC1_Service3 = New System.Windows.Forms.PictureBox()
        Me.PIC1_Service4 = New System.Windows.Forms.PictureBox()
        Me.PIC1_Service5 = New System.Windows.Forms.PictureBox()
        Me.PIC1_Service6 = New System.Windows.Forms.PictureBox()
        Me.Value_LocationPic1 = New System.Windows.Forms.PictureBox()
        Me.Value_Data10Loc1 = New System.Windows.Forms.Label()
        Me.SLB_Panel2 = New System.Windows.Forms.Panel()
        Me.PIC2_Service9 = New System.Windows.Forms.PictureBox()
        Me.PIC2_Service8 = New System.Windows.Forms.PictureBox()
        Me.PIC2_Service7 = New System.Windows.Forms.PictureBox()
        Me.PIC2_Service1 = New System.Windows.Forms.PictureBox()
        Me.PIC2_Service2 = New System.Windows.Forms.PictureBox()
        Me.PIC2_Service3 = New System.Windows.Forms.PictureBox()
        Me.PIC2_Service4 = New System.Windows.Forms.PictureBox()
        Me.PIC2_Service5 = New System.Windows.Forms.PictureBox()
        Me.PIC2_Service6 = New System.Windows.Forms.PictureBox()
        Me.Value_Data9Loc2 = New System.Windows.Forms.Label()
        Me.Value_Data8Loc2 = New System.Windows.Forms.Label()
        Me.Value_Data7Loc2 = New System.Windows.Forms.Label()
        Me.Value_Data6Loc2 = New System.Windows.Forms.Label()
        Me.Value_Data5Loc2 = New System.Windows.Forms.Label()
        Me.Value_Data4Loc2 = New System.Windows.Forms.Label()
        Me.Value_Data3Loc2 = New System.Windows.Forms.Label()
        Me.Value_Data2Loc2 = New System.Windows.Forms.Label()
        Me.Value_Data1Loc2 = New System.Windows.Forms.Label()
        Me.Value_LocationPic2 = New System.Windows.Forms.PictureBox()
        Me.Value_LocationName2 = New System.Windows.Forms.Label()
        Me.Value_LocationType2 = New System.Windows.Forms.Label()
        Me.Value_Data10Loc2 = New System.Windows.Forms.Label()
        Me.SLB_Panel3 = New System.Windows.Forms.Panel()
        Me.PIC3_Service9 = New System.Windows.Forms.PictureBox()
        Me.PIC3_Service8 = New System.Windows.Forms.PictureBox()
        Me.PIC3_Service7 = New System.Windows.Forms.PictureBox()
        Me.PIC3_Service1 = New System.Windows.Forms.PictureBox()
        Me.PIC3_Service2 = New System.Windows.Forms.PictureBox()
        Me.PIC3_Service3 = New System.Windows.Forms.PictureBox()
        Me.PIC3_Service4 = New System.Windows.Forms.PictureBox()
        Me.PIC3_Service5 = New System.Windows.Forms.PictureBox()
        Me.PIC3_Service6 = New System.Windows.Forms.PictureBox()
        Me.Value_Data9Loc3 = New System.Windows.Forms.Label()
        Me.Value_Data8Loc3 = New System.Windows.Forms.Label()
        Me.Value_Data7Loc3 = New System.Windows.Forms.Label()
        Me.Value_Data6Loc3 = New System.Windows.Forms.Label()
        Me.Value_Data5Loc3 = New System.Windows.Forms.Label()
        Me.Value_Data4Loc3 = New System.Windows.Forms.Label()
        Me.Value_Data3Loc3 = New System.Windows.Forms.Label()
        Me.Value_Data2Loc3 = New System.Windows.Forms.Label()
        Me.Value_Data1Loc3 = New System.Windows.Forms.Label()
        Me.Value_LocationPic3 = New System.Windows.Forms.PictureBox()
        Me.Value_LocationName3 = New System.Windows.Forms.Label()
        Me.Value_LocationType3 = New System.Windows.Forms.Label()
        Me.Value_Data10Loc3 = New System.Windows.Forms.Label()
        Me.SLB_Panel4 = New System.Windows.Forms.Panel()
        Me.PIC4_Service9 = New System.Windows.Forms.PictureBox()
        Me.PIC4_Service8 = New System.Windows.Forms.PictureBox()
        Me.PIC4_Service7 = New System.Windows.Forms.PictureBox()
        Me.PIC4_Service1 = New System.Windows.Forms.PictureBox()
        Me.PIC4_Service2 = New System.Windows.Forms.PictureBox()
        Me.PIC4_Service3 = New System.Windows.Forms.PictureBox()
        Me.PIC4_Service4 = New System.Windows.Forms.PictureBox()
        Me.PIC4_Service5 = New System.Windows.Forms.PictureBox()
        Me.PIC4_Service6 = New System.Windows.Forms.PictureBox()
        Me.Value_Data9Loc4 = New System.Windows.Forms.Label()
        Me.Value_Data8Loc4 = New System.Windows.Forms.Label()
        Me.Value_Data7Loc4 = New System.Windows.Forms.Label()
        Me.Value_Data6Loc4 = New System.Windows.Forms.Label()
        Me.Value_Data5Loc4 = New System.Windows.Forms.Label()
        Me.Value_Data4Loc4 = New System.Windows.Forms.Label()
        Me.Value_Data3Loc4 = New System.Windows.Forms.Label()
        Me.Value_Data2Loc4 = New System.Windows.Forms.Label()
        Me.Value_Data1Loc4 = New System.Windows.Forms.Label()
        Me.Value_LocationPic4 = New System.Windows.Forms.PictureBox()
        Me.Value_LocationName4 = New System.Windows.Forms.Label()
        Me.Value_LocationType4 = New System.Windows.Forms.Label()
        Me.Value_Data10Loc4 = New System.Windows.Forms.Label()
        Me.SystemNotesBlock_Panel = New System.Windows.Forms.Panel()
        Me.SLB_Panel5 = New System.Windows.Forms.Panel()
        Me.PIC5_Service9 = New System.Windows.Forms.PictureBox()
        Me.Value_Data9Loc5 = New System.Windows.Forms.Label()
        Me.PIC5_Service8 = New System.Windows.Forms.PictureBox()
        Me.Value_Data8Loc5 = New System.Windows.Forms.Label()
        Me.PIC5_Service7 = New System.Windows.Forms.PictureBox()
        Me.Value_Data7Loc5 = New System.Windows.Forms.Label()
        Me.PIC5_Service1 = New System.Windows.Forms.PictureBox()
        Me.PIC5_Service2 = New System.Windows.Forms.PictureBox()
        Me.Value_Data6Loc5 = New System.Windows.Forms.Label()
        Me.PIC5_Service3 = New System.Windows.Forms.PictureBox()
        Me.Value_Data5Loc5 = New System.Windows.Forms.Label()
        Me.PIC5_Service4 = New System.Windows.Forms.PictureBox()
        Me.Value_Data4Loc5 = New System.Windows.Forms.Label()
        Me.PIC5_Service5 = New System.Windows.Forms.PictureBox()
        Me.Value_Data3Loc5 = New System.Windows.Forms.Label()
        Me.PIC5_Service6 = New System.Windows.Forms.PictureBox()
        Me.Value_Data2Loc5 = New System.Windows.Forms.Label()
        Me.Value_Data1Loc5 = New System.Windows.Forms.Label()
        Me.Value_LocationPic5 = New System.Windows.Forms.PictureBox()
        Me.Value_LocationName5 = New System.Windows.Forms.Label()
        Me.Value_LocationType5 = New System.Windows.Forms.Label()
        Me.Value_Data10Loc5 = New System.Windows.Forms.Label()
        Me.StarSystemBlock_Icon = New System.Windows.Forms.Label()
        Me.SystemSummaryBlock_Icon = New System.Windows.Forms.Label()
        Me.SystemSummaryBlock_Line = New System.Windows.Forms.Label()
        Me.BTN_DelDes = New System.Windows.Forms.Label()
        Me.Panel_Tooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BTN_Visualize_WD0 = New System.Windows.Forms.Label()
        Me.BTN_Save = New System.Windows.Forms.Label()
        Me.BTN_Summary_Open_Bottom = New System.Windows.Forms.Label()
        Me.BTN_Summary_Open_Top = New System.Windows.Forms.Label()
        Me.LB_Summary = New System.Windows.Forms.ListBox()
        Me.SystemLocationsBlock = New System.Windows.Forms.Label()
        Me.BottomBotLine = New System.Windows.Forms.Label()
        Me.BottomTopLine = New System.Windows.Forms.Label()
        Me.TopBotLine = New System.Windows.Forms.Label()
        Me.TopTopLine = New System.Windows.Forms.Label()
        Me.BTN_FilterMarkets = New System.Windows.Forms.PictureBox()
        Me.BTN_FilterLocs = New System.Windows.Forms.PictureBox()
        Me.BTN_FilterBodies = New System.Windows.Forms.PictureBox()
        Me.SystemSummaryBlock_Panel.SuspendLayout()
        CType(Me.Value_AllegiancePic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StarSystemBlock_Panel.SuspendLayout()
        CType(Me.StarPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SLB_Panel1.SuspendLayout()
        CType(Me.PIC1_Service9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1_Service8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1_Service7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1_Service1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1_Service2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1_Service3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1_Service4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1_Service5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1_Service6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Value_LocationPic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SLB_Panel2.SuspendLayout()
        CType(Me.PIC2_Service9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2_Service8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2_Service7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2_Service1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2_Service2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2_Service3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2_Service4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2_Service5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2_Service6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Value_LocationPic2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SLB_Panel3.SuspendLayout()
        CType(Me.PIC3_Service9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3_Service8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3_Service7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3_Service1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3_Service2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3_Service3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3_Service4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3_Service5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3_Service6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Value_LocationPic3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SLB_Panel4.SuspendLayout()
        CType(Me.PIC4_Service9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4_Service8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4_Service7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4_Service1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4_Service2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4_Service3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4_Service4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4_Service5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4_Service6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Value_LocationPic4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SystemNotesBlock_Panel.SuspendLayout()
        Me.SLB_Panel5.SuspendLayout()
        CType(Me.PIC5_Service9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5_Service8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5_Service7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5_Service1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5_Service2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5_Service3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5_Service4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5_Service5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5_Service6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Value_LocationPic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_FilterMarkets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_FilterLocs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_FilterBodies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Notebox
        '
        Me.Notebox.BackColor = System.Drawing.Color.Black
        Me.Notebox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Notebox.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notebox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Notebox.Location = New System.Drawing.Point(0, 0)
        Me.Notebox.Multiline = True
        Me.Notebox.Name = "Notebox"
        Me.Notebox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Notebox.Size = New System.Drawing.Size(579, 103)
        Me.Notebox.TabIndex = 29
        Me.Notebox.TabStop = False
        '
        'TXT_X
        '
        Me.TXT_X.BackColor = System.Drawing.Color.Black
        Me.TXT_X.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_X.ForeColor = System.Drawing.Color.PowderBlue
        Me.TXT_X.Location = New System.Drawing.Point(547, 3)
        Me.TXT_X.Name = "TXT_X"
        Me.TXT_X.Size = New System.Drawing.Size(32, 18)
        Me.TXT_X.TabIndex = 166
        Me.TXT_X.Text = "X"
        Me.TXT_X.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarClass
        '
        Me.Value_StarClass.BackColor = System.Drawing.Color.Black
        Me.Value_StarClass.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarClass.ForeColor = System.Drawing.Color.White
        Me.Value_StarClass.Location = New System.Drawing.Point(156, 3)
        Me.Value_StarClass.Name = "Value_StarClass"
        Me.Value_StarClass.Size = New System.Drawing.Size(253, 18)
        Me.Value_StarClass.TabIndex = 164
        Me.Value_StarClass.Text = "UNKNOWN STAR CLASS"
        Me.Value_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Control
        '
        Me.BTN_Control.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Control.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Control.ForeColor = System.Drawing.Color.Black
        Me.BTN_Control.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Control.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(117, 19)
        Me.BTN_Control.TabIndex = 1645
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
        Me.Panel_Info.Location = New System.Drawing.Point(215, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(160, 19)
        Me.Panel_Info.TabIndex = 1643
        Me.Panel_Info.Text = "SUMMARY"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Hide
        '
        Me.BTN_Hide.AutoEllipsis = True
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(474, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(117, 19)
        Me.BTN_Hide.TabIndex = 1644
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Summary_BG
        '
        Me.Summary_BG.BackColor = System.Drawing.Color.Black
        Me.Summary_BG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Summary_BG.ForeColor = System.Drawing.Color.Black
        Me.Summary_BG.Location = New System.Drawing.Point(0, 19)
        Me.Summary_BG.Name = "Summary_BG"
        Me.Summary_BG.Size = New System.Drawing.Size(591, 881)
        Me.Summary_BG.TabIndex = 1646
        '
        'Value_StarSOK
        '
        Me.Value_StarSOK.BackColor = System.Drawing.Color.Black
        Me.Value_StarSOK.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarSOK.ForeColor = System.Drawing.Color.White
        Me.Value_StarSOK.Location = New System.Drawing.Point(156, 39)
        Me.Value_StarSOK.Name = "Value_StarSOK"
        Me.Value_StarSOK.Size = New System.Drawing.Size(253, 18)
        Me.Value_StarSOK.TabIndex = 1650
        Me.Value_StarSOK.Text = "VISITED"
        Me.Value_StarSOK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Y
        '
        Me.TXT_Y.BackColor = System.Drawing.Color.Black
        Me.TXT_Y.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Y.ForeColor = System.Drawing.Color.PowderBlue
        Me.TXT_Y.Location = New System.Drawing.Point(547, 21)
        Me.TXT_Y.Name = "TXT_Y"
        Me.TXT_Y.Size = New System.Drawing.Size(32, 18)
        Me.TXT_Y.TabIndex = 1651
        Me.TXT_Y.Text = "Y"
        Me.TXT_Y.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Z
        '
        Me.TXT_Z.BackColor = System.Drawing.Color.Black
        Me.TXT_Z.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Z.ForeColor = System.Drawing.Color.PowderBlue
        Me.TXT_Z.Location = New System.Drawing.Point(547, 39)
        Me.TXT_Z.Name = "TXT_Z"
        Me.TXT_Z.Size = New System.Drawing.Size(32, 18)
        Me.TXT_Z.TabIndex = 1652
        Me.TXT_Z.Text = "Z"
        Me.TXT_Z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarScoop
        '
        Me.Value_StarScoop.BackColor = System.Drawing.Color.Black
        Me.Value_StarScoop.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarScoop.ForeColor = System.Drawing.Color.White
        Me.Value_StarScoop.Location = New System.Drawing.Point(156, 21)
        Me.Value_StarScoop.Name = "Value_StarScoop"
        Me.Value_StarScoop.Size = New System.Drawing.Size(253, 18)
        Me.Value_StarScoop.TabIndex = 1653
        Me.Value_StarScoop.Text = "PRIMARY STAR IS NOT SCOOPABLE"
        Me.Value_StarScoop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_StarZ
        '
        Me.Value_StarZ.BackColor = System.Drawing.Color.Black
        Me.Value_StarZ.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarZ.ForeColor = System.Drawing.Color.PowderBlue
        Me.Value_StarZ.Location = New System.Drawing.Point(415, 39)
        Me.Value_StarZ.Name = "Value_StarZ"
        Me.Value_StarZ.Size = New System.Drawing.Size(135, 18)
        Me.Value_StarZ.TabIndex = 1656
        Me.Value_StarZ.Text = "8888,8888"
        Me.Value_StarZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StarY
        '
        Me.Value_StarY.BackColor = System.Drawing.Color.Black
        Me.Value_StarY.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarY.ForeColor = System.Drawing.Color.PowderBlue
        Me.Value_StarY.Location = New System.Drawing.Point(415, 21)
        Me.Value_StarY.Name = "Value_StarY"
        Me.Value_StarY.Size = New System.Drawing.Size(135, 18)
        Me.Value_StarY.TabIndex = 1655
        Me.Value_StarY.Text = "8888,8888"
        Me.Value_StarY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StarX
        '
        Me.Value_StarX.BackColor = System.Drawing.Color.Black
        Me.Value_StarX.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarX.ForeColor = System.Drawing.Color.PowderBlue
        Me.Value_StarX.Location = New System.Drawing.Point(415, 3)
        Me.Value_StarX.Name = "Value_StarX"
        Me.Value_StarX.Size = New System.Drawing.Size(135, 18)
        Me.Value_StarX.TabIndex = 1654
        Me.Value_StarX.Text = "8888,8888"
        Me.Value_StarX.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StarVisits
        '
        Me.Value_StarVisits.BackColor = System.Drawing.Color.Black
        Me.Value_StarVisits.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarVisits.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.Value_StarVisits.Location = New System.Drawing.Point(156, 57)
        Me.Value_StarVisits.Name = "Value_StarVisits"
        Me.Value_StarVisits.Size = New System.Drawing.Size(212, 18)
        Me.Value_StarVisits.TabIndex = 1657
        Me.Value_StarVisits.Text = "XX VISITS"
        Me.Value_StarVisits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_StarCount
        '
        Me.Value_StarCount.BackColor = System.Drawing.Color.Black
        Me.Value_StarCount.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarCount.ForeColor = System.Drawing.Color.White
        Me.Value_StarCount.Location = New System.Drawing.Point(367, 57)
        Me.Value_StarCount.Name = "Value_StarCount"
        Me.Value_StarCount.Size = New System.Drawing.Size(212, 18)
        Me.Value_StarCount.TabIndex = 1658
        Me.Value_StarCount.Text = "XX STARS"
        Me.Value_StarCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StarBodies
        '
        Me.Value_StarBodies.BackColor = System.Drawing.Color.Black
        Me.Value_StarBodies.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarBodies.ForeColor = System.Drawing.Color.White
        Me.Value_StarBodies.Location = New System.Drawing.Point(367, 75)
        Me.Value_StarBodies.Name = "Value_StarBodies"
        Me.Value_StarBodies.Size = New System.Drawing.Size(212, 18)
        Me.Value_StarBodies.TabIndex = 1659
        Me.Value_StarBodies.Text = "XX BODIES"
        Me.Value_StarBodies.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StarLastVisit
        '
        Me.Value_StarLastVisit.BackColor = System.Drawing.Color.Black
        Me.Value_StarLastVisit.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarLastVisit.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.Value_StarLastVisit.Location = New System.Drawing.Point(156, 75)
        Me.Value_StarLastVisit.Name = "Value_StarLastVisit"
        Me.Value_StarLastVisit.Size = New System.Drawing.Size(212, 18)
        Me.Value_StarLastVisit.TabIndex = 1660
        Me.Value_StarLastVisit.Text = "LAST VISIT AT 22.22.2222"
        Me.Value_StarLastVisit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SystemFactionState
        '
        Me.Value_SystemFactionState.AutoEllipsis = True
        Me.Value_SystemFactionState.BackColor = System.Drawing.Color.Black
        Me.Value_SystemFactionState.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemFactionState.ForeColor = System.Drawing.Color.White
        Me.Value_SystemFactionState.Location = New System.Drawing.Point(92, 57)
        Me.Value_SystemFactionState.Name = "Value_SystemFactionState"
        Me.Value_SystemFactionState.Size = New System.Drawing.Size(229, 18)
        Me.Value_SystemFactionState.TabIndex = 1723
        Me.Value_SystemFactionState.Text = "FACTION STATE"
        Me.Value_SystemFactionState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_URegs
        '
        Me.Value_URegs.AutoEllipsis = True
        Me.Value_URegs.BackColor = System.Drawing.Color.Black
        Me.Value_URegs.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_URegs.ForeColor = System.Drawing.Color.White
        Me.Value_URegs.Location = New System.Drawing.Point(326, 57)
        Me.Value_URegs.Name = "Value_URegs"
        Me.Value_URegs.Size = New System.Drawing.Size(251, 18)
        Me.Value_URegs.TabIndex = 1722
        Me.Value_URegs.Text = "XX UNREGISTERED INSTALLATIONS"
        Me.Value_URegs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_RegLocs
        '
        Me.Value_RegLocs.AutoEllipsis = True
        Me.Value_RegLocs.BackColor = System.Drawing.Color.Black
        Me.Value_RegLocs.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_RegLocs.ForeColor = System.Drawing.Color.White
        Me.Value_RegLocs.Location = New System.Drawing.Point(325, 75)
        Me.Value_RegLocs.Name = "Value_RegLocs"
        Me.Value_RegLocs.Size = New System.Drawing.Size(251, 18)
        Me.Value_RegLocs.TabIndex = 1721
        Me.Value_RegLocs.Text = "XX STORED LOCATIONS"
        Me.Value_RegLocs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_SystemFaction
        '
        Me.Value_SystemFaction.AutoEllipsis = True
        Me.Value_SystemFaction.BackColor = System.Drawing.Color.Black
        Me.Value_SystemFaction.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemFaction.ForeColor = System.Drawing.Color.White
        Me.Value_SystemFaction.Location = New System.Drawing.Point(92, 39)
        Me.Value_SystemFaction.Name = "Value_SystemFaction"
        Me.Value_SystemFaction.Size = New System.Drawing.Size(259, 18)
        Me.Value_SystemFaction.TabIndex = 1720
        Me.Value_SystemFaction.Text = "FACTION NAME"
        Me.Value_SystemFaction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SystemGovernment
        '
        Me.Value_SystemGovernment.AutoEllipsis = True
        Me.Value_SystemGovernment.BackColor = System.Drawing.Color.Black
        Me.Value_SystemGovernment.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemGovernment.ForeColor = System.Drawing.Color.White
        Me.Value_SystemGovernment.Location = New System.Drawing.Point(92, 21)
        Me.Value_SystemGovernment.Name = "Value_SystemGovernment"
        Me.Value_SystemGovernment.Size = New System.Drawing.Size(229, 18)
        Me.Value_SystemGovernment.TabIndex = 1719
        Me.Value_SystemGovernment.Text = "SYSTEM GOVERNMENT"
        Me.Value_SystemGovernment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SystemSecurity
        '
        Me.Value_SystemSecurity.AutoEllipsis = True
        Me.Value_SystemSecurity.BackColor = System.Drawing.Color.Black
        Me.Value_SystemSecurity.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemSecurity.ForeColor = System.Drawing.Color.White
        Me.Value_SystemSecurity.Location = New System.Drawing.Point(92, 75)
        Me.Value_SystemSecurity.Name = "Value_SystemSecurity"
        Me.Value_SystemSecurity.Size = New System.Drawing.Size(229, 18)
        Me.Value_SystemSecurity.TabIndex = 1718
        Me.Value_SystemSecurity.Text = "SYSTEM SECURITY"
        Me.Value_SystemSecurity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SystemAllegiance
        '
        Me.Value_SystemAllegiance.AutoEllipsis = True
        Me.Value_SystemAllegiance.BackColor = System.Drawing.Color.Black
        Me.Value_SystemAllegiance.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemAllegiance.ForeColor = System.Drawing.Color.White
        Me.Value_SystemAllegiance.Location = New System.Drawing.Point(92, 3)
        Me.Value_SystemAllegiance.Name = "Value_SystemAllegiance"
        Me.Value_SystemAllegiance.Size = New System.Drawing.Size(287, 18)
        Me.Value_SystemAllegiance.TabIndex = 1717
        Me.Value_SystemAllegiance.Text = "EMPIRE ALLEGIANCE"
        Me.Value_SystemAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SystemEconomy
        '
        Me.Value_SystemEconomy.AutoEllipsis = True
        Me.Value_SystemEconomy.BackColor = System.Drawing.Color.Black
        Me.Value_SystemEconomy.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemEconomy.ForeColor = System.Drawing.Color.White
        Me.Value_SystemEconomy.Location = New System.Drawing.Point(385, 3)
        Me.Value_SystemEconomy.Name = "Value_SystemEconomy"
        Me.Value_SystemEconomy.Size = New System.Drawing.Size(193, 18)
        Me.Value_SystemEconomy.TabIndex = 1724
        Me.Value_SystemEconomy.Text = "SYSTEM ECONOMY"
        Me.Value_SystemEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_RegSpace
        '
        Me.Value_RegSpace.AutoEllipsis = True
        Me.Value_RegSpace.BackColor = System.Drawing.Color.Black
        Me.Value_RegSpace.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_RegSpace.ForeColor = System.Drawing.Color.White
        Me.Value_RegSpace.Location = New System.Drawing.Point(327, 21)
        Me.Value_RegSpace.Name = "Value_RegSpace"
        Me.Value_RegSpace.Size = New System.Drawing.Size(251, 18)
        Me.Value_RegSpace.TabIndex = 1725
        Me.Value_RegSpace.Text = "XX SPACE-BASED INSTALLATIONS"
        Me.Value_RegSpace.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_RegPlanet
        '
        Me.Value_RegPlanet.AutoEllipsis = True
        Me.Value_RegPlanet.BackColor = System.Drawing.Color.Black
        Me.Value_RegPlanet.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_RegPlanet.ForeColor = System.Drawing.Color.White
        Me.Value_RegPlanet.Location = New System.Drawing.Point(351, 39)
        Me.Value_RegPlanet.Name = "Value_RegPlanet"
        Me.Value_RegPlanet.Size = New System.Drawing.Size(227, 18)
        Me.Value_RegPlanet.TabIndex = 1726
        Me.Value_RegPlanet.Text = "XX PLANETARY-BASED INSTALLATIONS"
        Me.Value_RegPlanet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SystemSummaryBlock_Panel
        '
        Me.SystemSummaryBlock_Panel.BackColor = System.Drawing.Color.Black
        Me.SystemSummaryBlock_Panel.Controls.Add(Me.Value_AllegiancePic)
        Me.SystemSummaryBlock_Panel.Controls.Add(Me.Value_SystemAllegiance)
        Me.SystemSummaryBlock_Panel.Controls.Add(Me.Value_SystemSecurity)
        Me.SystemSummaryBlock_Panel.Controls.Add(Me.Value_SystemGovernment)
        Me.SystemSummaryBlock_Panel.Controls.Add(Me.Value_SystemFaction)
        Me.SystemSummaryBlock_Panel.Controls.Add(Me.Value_RegLocs)
        Me.SystemSummaryBlock_Panel.Controls.Add(Me.Value_URegs)
        Me.SystemSummaryBlock_Panel.Controls.Add(Me.Value_SystemFactionState)
        Me.SystemSummaryBlock_Panel.Controls.Add(Me.Value_SystemEconomy)
        Me.SystemSummaryBlock_Panel.Controls.Add(Me.Value_RegSpace)
        Me.SystemSummaryBlock_Panel.Controls.Add(Me.Value_RegPlanet)
        Me.SystemSummaryBlock_Panel.Location = New System.Drawing.Point(5, 108)
        Me.SystemSummaryBlock_Panel.Name = "SystemSummaryBlock_Panel"
        Me.SystemSummaryBlock_Panel.Size = New System.Drawing.Size(579, 94)
        Me.SystemSummaryBlock_Panel.TabIndex = 1805
        '
        'Value_AllegiancePic
        '
        Me.Value_AllegiancePic.BackColor = System.Drawing.Color.Black
        Me.Value_AllegiancePic.Location = New System.Drawing.Point(2, 3)
        Me.Value_AllegiancePic.Name = "Value_AllegiancePic"
        Me.Value_AllegiancePic.Size = New System.Drawing.Size(86, 85)
        Me.Value_AllegiancePic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_AllegiancePic.TabIndex = 29
        Me.Value_AllegiancePic.TabStop = False
        '
        'StarSystemBlock_Panel
        '
        Me.StarSystemBlock_Panel.BackColor = System.Drawing.Color.Black
        Me.StarSystemBlock_Panel.Controls.Add(Me.Value_StarClass)
        Me.StarSystemBlock_Panel.Controls.Add(Me.TXT_X)
        Me.StarSystemBlock_Panel.Controls.Add(Me.Value_StarSOK)
        Me.StarSystemBlock_Panel.Controls.Add(Me.TXT_Y)
        Me.StarSystemBlock_Panel.Controls.Add(Me.TXT_Z)
        Me.StarSystemBlock_Panel.Controls.Add(Me.Value_StarScoop)
        Me.StarSystemBlock_Panel.Controls.Add(Me.Value_StarX)
        Me.StarSystemBlock_Panel.Controls.Add(Me.Value_StarY)
        Me.StarSystemBlock_Panel.Controls.Add(Me.Value_StarZ)
        Me.StarSystemBlock_Panel.Controls.Add(Me.Value_StarVisits)
        Me.StarSystemBlock_Panel.Controls.Add(Me.Value_StarCount)
        Me.StarSystemBlock_Panel.Controls.Add(Me.Value_StarBodies)
        Me.StarSystemBlock_Panel.Controls.Add(Me.Value_StarLastVisit)
        Me.StarSystemBlock_Panel.Controls.Add(Me.StarPicture)
        Me.StarSystemBlock_Panel.Location = New System.Drawing.Point(4, 12)
        Me.StarSystemBlock_Panel.Name = "StarSystemBlock_Panel"
        Me.StarSystemBlock_Panel.Size = New System.Drawing.Size(579, 94)
        Me.StarSystemBlock_Panel.TabIndex = 1806
        '
        'StarPicture
        '
        Me.StarPicture.BackColor = System.Drawing.Color.Black
        Me.StarPicture.Cursor = System.Windows.Forms.Cursors.Default
        Me.StarPicture.Location = New System.Drawing.Point(2, 4)
        Me.StarPicture.Name = "StarPicture"
        Me.StarPicture.Size = New System.Drawing.Size(150, 85)
        Me.StarPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.StarPicture.TabIndex = 1640
        Me.StarPicture.TabStop = False
        '
        'SLB_ScrollBar
        '
        Me.SLB_ScrollBar.LargeChange = 1
        Me.SLB_ScrollBar.Location = New System.Drawing.Point(568, 133)
        Me.SLB_ScrollBar.Maximum = 1
        Me.SLB_ScrollBar.Name = "SLB_ScrollBar"
        Me.SLB_ScrollBar.Size = New System.Drawing.Size(16, 603)
        Me.SLB_ScrollBar.TabIndex = 1728
        '
        'Value_LocationName1
        '
        Me.Value_LocationName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationName1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Value_LocationName1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_LocationName1.Location = New System.Drawing.Point(2, 2)
        Me.Value_LocationName1.Name = "Value_LocationName1"
        Me.Value_LocationName1.Size = New System.Drawing.Size(260, 20)
        Me.Value_LocationName1.TabIndex = 1759
        Me.Value_LocationName1.Text = "STATION NAME"
        Me.Value_LocationName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data1Loc1
        '
        Me.Value_Data1Loc1.BackColor = System.Drawing.Color.Black
        Me.Value_Data1Loc1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data1Loc1.ForeColor = System.Drawing.Color.White
        Me.Value_Data1Loc1.Location = New System.Drawing.Point(159, 25)
        Me.Value_Data1Loc1.Name = "Value_Data1Loc1"
        Me.Value_Data1Loc1.Size = New System.Drawing.Size(222, 18)
        Me.Value_Data1Loc1.TabIndex = 1760
        Me.Value_Data1Loc1.Text = "XX.XXX LS FROM ENTRY POINT"
        Me.Value_Data1Loc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_LocationType1
        '
        Me.Value_LocationType1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationType1.Font = New System.Drawing.Font("Sintony", 12.0!)
        Me.Value_LocationType1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_LocationType1.Location = New System.Drawing.Point(262, 2)
        Me.Value_LocationType1.Name = "Value_LocationType1"
        Me.Value_LocationType1.Size = New System.Drawing.Size(291, 20)
        Me.Value_LocationType1.TabIndex = 1761
        Me.Value_LocationType1.Text = "STATION TYPE"
        Me.Value_LocationType1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data2Loc1
        '
        Me.Value_Data2Loc1.BackColor = System.Drawing.Color.Black
        Me.Value_Data2Loc1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data2Loc1.ForeColor = System.Drawing.Color.White
        Me.Value_Data2Loc1.Location = New System.Drawing.Point(159, 43)
        Me.Value_Data2Loc1.Name = "Value_Data2Loc1"
        Me.Value_Data2Loc1.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data2Loc1.TabIndex = 1762
        Me.Value_Data2Loc1.Text = "ALLEGIANCE"
        Me.Value_Data2Loc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data3Loc1
        '
        Me.Value_Data3Loc1.BackColor = System.Drawing.Color.Black
        Me.Value_Data3Loc1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data3Loc1.ForeColor = System.Drawing.Color.White
        Me.Value_Data3Loc1.Location = New System.Drawing.Point(159, 61)
        Me.Value_Data3Loc1.Name = "Value_Data3Loc1"
        Me.Value_Data3Loc1.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data3Loc1.TabIndex = 1763
        Me.Value_Data3Loc1.Text = "GOVERNMENT"
        Me.Value_Data3Loc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data4Loc1
        '
        Me.Value_Data4Loc1.AutoEllipsis = True
        Me.Value_Data4Loc1.BackColor = System.Drawing.Color.Black
        Me.Value_Data4Loc1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data4Loc1.ForeColor = System.Drawing.Color.White
        Me.Value_Data4Loc1.Location = New System.Drawing.Point(159, 79)
        Me.Value_Data4Loc1.Name = "Value_Data4Loc1"
        Me.Value_Data4Loc1.Size = New System.Drawing.Size(230, 18)
        Me.Value_Data4Loc1.TabIndex = 1764
        Me.Value_Data4Loc1.Text = "FACTION NAME"
        Me.Value_Data4Loc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data5Loc1
        '
        Me.Value_Data5Loc1.BackColor = System.Drawing.Color.Black
        Me.Value_Data5Loc1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data5Loc1.ForeColor = System.Drawing.Color.White
        Me.Value_Data5Loc1.Location = New System.Drawing.Point(159, 98)
        Me.Value_Data5Loc1.Name = "Value_Data5Loc1"
        Me.Value_Data5Loc1.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data5Loc1.TabIndex = 1765
        Me.Value_Data5Loc1.Text = "FACTION STATE"
        Me.Value_Data5Loc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data6Loc1
        '
        Me.Value_Data6Loc1.BackColor = System.Drawing.Color.Black
        Me.Value_Data6Loc1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data6Loc1.ForeColor = System.Drawing.Color.White
        Me.Value_Data6Loc1.Location = New System.Drawing.Point(382, 25)
        Me.Value_Data6Loc1.Name = "Value_Data6Loc1"
        Me.Value_Data6Loc1.Size = New System.Drawing.Size(168, 18)
        Me.Value_Data6Loc1.TabIndex = 1766
        Me.Value_Data6Loc1.Text = "ECONOMY"
        Me.Value_Data6Loc1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data7Loc1
        '
        Me.Value_Data7Loc1.AutoEllipsis = True
        Me.Value_Data7Loc1.BackColor = System.Drawing.Color.Black
        Me.Value_Data7Loc1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data7Loc1.ForeColor = System.Drawing.Color.White
        Me.Value_Data7Loc1.Location = New System.Drawing.Point(330, 43)
        Me.Value_Data7Loc1.Name = "Value_Data7Loc1"
        Me.Value_Data7Loc1.Size = New System.Drawing.Size(220, 18)
        Me.Value_Data7Loc1.TabIndex = 1767
        Me.Value_Data7Loc1.Text = "LAST UPDATE AT 22.22.22222"
        Me.Value_Data7Loc1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data8Loc1
        '
        Me.Value_Data8Loc1.AutoEllipsis = True
        Me.Value_Data8Loc1.BackColor = System.Drawing.Color.Black
        Me.Value_Data8Loc1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data8Loc1.ForeColor = System.Drawing.Color.White
        Me.Value_Data8Loc1.Location = New System.Drawing.Point(348, 61)
        Me.Value_Data8Loc1.Name = "Value_Data8Loc1"
        Me.Value_Data8Loc1.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data8Loc1.TabIndex = 1768
        Me.Value_Data8Loc1.Text = "LAST VISIT AT 22.22.2222"
        Me.Value_Data8Loc1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data9Loc1
        '
        Me.Value_Data9Loc1.BackColor = System.Drawing.Color.Black
        Me.Value_Data9Loc1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data9Loc1.ForeColor = System.Drawing.Color.White
        Me.Value_Data9Loc1.Location = New System.Drawing.Point(395, 79)
        Me.Value_Data9Loc1.Name = "Value_Data9Loc1"
        Me.Value_Data9Loc1.Size = New System.Drawing.Size(155, 18)
        Me.Value_Data9Loc1.TabIndex = 1769
        Me.Value_Data9Loc1.Text = "XX VISITS"
        Me.Value_Data9Loc1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SystemSummaryBlock
        '
        Me.SystemSummaryBlock.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SystemSummaryBlock.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.SystemSummaryBlock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SystemSummaryBlock.Location = New System.Drawing.Point(6, 64)
        Me.SystemSummaryBlock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SystemSummaryBlock.Name = "SystemSummaryBlock"
        Me.SystemSummaryBlock.Size = New System.Drawing.Size(579, 30)
        Me.SystemSummaryBlock.TabIndex = 1809
        Me.SystemSummaryBlock.Text = "STAR SYSTEM SUMMARY"
        Me.SystemSummaryBlock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StarSystemBlock_Line
        '
        Me.StarSystemBlock_Line.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StarSystemBlock_Line.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StarSystemBlock_Line.ForeColor = System.Drawing.Color.Black
        Me.StarSystemBlock_Line.Location = New System.Drawing.Point(7, 59)
        Me.StarSystemBlock_Line.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.StarSystemBlock_Line.Name = "StarSystemBlock_Line"
        Me.StarSystemBlock_Line.Size = New System.Drawing.Size(578, 3)
        Me.StarSystemBlock_Line.TabIndex = 1812
        Me.StarSystemBlock_Line.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StarSystemBlock
        '
        Me.StarSystemBlock.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.StarSystemBlock.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.StarSystemBlock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StarSystemBlock.Location = New System.Drawing.Point(6, 30)
        Me.StarSystemBlock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.StarSystemBlock.Name = "StarSystemBlock"
        Me.StarSystemBlock.Size = New System.Drawing.Size(579, 30)
        Me.StarSystemBlock.TabIndex = 1811
        Me.StarSystemBlock.Text = "STAR SYSTEM NAME"
        Me.StarSystemBlock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SystemLocationsBlock_Line
        '
        Me.SystemLocationsBlock_Line.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SystemLocationsBlock_Line.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SystemLocationsBlock_Line.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SystemLocationsBlock_Line.Location = New System.Drawing.Point(6, 127)
        Me.SystemLocationsBlock_Line.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SystemLocationsBlock_Line.Name = "SystemLocationsBlock_Line"
        Me.SystemLocationsBlock_Line.Size = New System.Drawing.Size(579, 3)
        Me.SystemLocationsBlock_Line.TabIndex = 1814
        Me.SystemLocationsBlock_Line.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SystemNotesBlock
        '
        Me.SystemNotesBlock.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SystemNotesBlock.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.SystemNotesBlock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SystemNotesBlock.Location = New System.Drawing.Point(5, 739)
        Me.SystemNotesBlock.Name = "SystemNotesBlock"
        Me.SystemNotesBlock.Size = New System.Drawing.Size(579, 29)
        Me.SystemNotesBlock.TabIndex = 1815
        Me.SystemNotesBlock.Text = "STAR SYSTEM NOTES"
        Me.SystemNotesBlock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SystemNotesBlock_Line
        '
        Me.SystemNotesBlock_Line.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SystemNotesBlock_Line.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SystemNotesBlock_Line.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SystemNotesBlock_Line.Location = New System.Drawing.Point(5, 765)
        Me.SystemNotesBlock_Line.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SystemNotesBlock_Line.Name = "SystemNotesBlock_Line"
        Me.SystemNotesBlock_Line.Size = New System.Drawing.Size(579, 3)
        Me.SystemNotesBlock_Line.TabIndex = 1816
        Me.SystemNotesBlock_Line.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SLB_Panel1
        '
        Me.SLB_Panel1.BackColor = System.Drawing.Color.Black
        Me.SLB_Panel1.Controls.Add(Me.PIC1_Service9)
        Me.SLB_Panel1.Controls.Add(Me.PIC1_Service8)
        Me.SLB_Panel1.Controls.Add(Me.PIC1_Service7)
        Me.SLB_Panel1.Controls.Add(Me.PIC1_Service1)
        Me.SLB_Panel1.Controls.Add(Me.PIC1_Service2)
        Me.SLB_Panel1.Controls.Add(Me.PIC1_Service3)
        Me.SLB_Panel1.Controls.Add(Me.PIC1_Service4)
        Me.SLB_Panel1.Controls.Add(Me.PIC1_Service5)
        Me.SLB_Panel1.Controls.Add(Me.Value_Data9Loc1)
        Me.SLB_Panel1.Controls.Add(Me.Value_Data8Loc1)
        Me.SLB_Panel1.Controls.Add(Me.PIC1_Service6)
        Me.SLB_Panel1.Controls.Add(Me.Value_Data7Loc1)
        Me.SLB_Panel1.Controls.Add(Me.Value_Data6Loc1)
        Me.SLB_Panel1.Controls.Add(Me.Value_Data5Loc1)
        Me.SLB_Panel1.Controls.Add(Me.Value_Data4Loc1)
        Me.SLB_Panel1.Controls.Add(Me.Value_Data3Loc1)
        Me.SLB_Panel1.Controls.Add(Me.Value_Data2Loc1)
        Me.SLB_Panel1.Controls.Add(Me.Value_Data1Loc1)
        Me.SLB_Panel1.Controls.Add(Me.Value_LocationPic1)
        Me.SLB_Panel1.Controls.Add(Me.Value_LocationName1)
        Me.SLB_Panel1.Controls.Add(Me.Value_LocationType1)
        Me.SLB_Panel1.Controls.Add(Me.Value_Data10Loc1)
        Me.SLB_Panel1.Location = New System.Drawing.Point(6, 133)
        Me.SLB_Panel1.Name = "SLB_Panel1"
        Me.SLB_Panel1.Size = New System.Drawing.Size(555, 119)
        Me.SLB_Panel1.TabIndex = 1817
        '
        'PIC1_Service9
        '
        Me.PIC1_Service9.Location = New System.Drawing.Point(336, 97)
        Me.PIC1_Service9.Name = "PIC1_Service9"
        Me.PIC1_Service9.Size = New System.Drawing.Size(20, 20)
        Me.PIC1_Service9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC1_Service9.TabIndex = 1787
        Me.PIC1_Service9.TabStop = False
        '
        'PIC1_Service8
        '
        Me.PIC1_Service8.Location = New System.Drawing.Point(360, 97)
        Me.PIC1_Service8.Name = "PIC1_Service8"
        Me.PIC1_Service8.Size = New System.Drawing.Size(20, 20)
        Me.PIC1_Service8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC1_Service8.TabIndex = 1787
        Me.PIC1_Service8.TabStop = False
        '
        'PIC1_Service7
        '
        Me.PIC1_Service7.Location = New System.Drawing.Point(384, 97)
        Me.PIC1_Service7.Name = "PIC1_Service7"
        Me.PIC1_Service7.Size = New System.Drawing.Size(20, 20)
        Me.PIC1_Service7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC1_Service7.TabIndex = 1959
        Me.PIC1_Service7.TabStop = False
        '
        'PIC1_Service1
        '
        Me.PIC1_Service1.Location = New System.Drawing.Point(528, 97)
        Me.PIC1_Service1.Name = "PIC1_Service1"
        Me.PIC1_Service1.Size = New System.Drawing.Size(20, 20)
        Me.PIC1_Service1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC1_Service1.TabIndex = 1784
        Me.PIC1_Service1.TabStop = False
        '
        'PIC1_Service2
        '
        Me.PIC1_Service2.Location = New System.Drawing.Point(504, 97)
        Me.PIC1_Service2.Name = "PIC1_Service2"
        Me.PIC1_Service2.Size = New System.Drawing.Size(20, 20)
        Me.PIC1_Service2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC1_Service2.TabIndex = 1780
        Me.PIC1_Service2.TabStop = False
        '
        'PIC1_Service3
        '
        Me.PIC1_Service3.Location = New System.Drawing.Point(480, 97)
        Me.PIC1_Service3.Name = "PIC1_Service3"
        Me.PIC1_Service3.Size = New System.Drawing.Size(20, 20)
        Me.PIC1_Service3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC1_Service3.TabIndex = 1778
        Me.PIC1_Service3.TabStop = False
        '
        'PIC1_Service4
        '
        Me.PIC1_Service4.Location = New System.Drawing.Point(456, 97)
        Me.PIC1_Service4.Name = "PIC1_Service4"
        Me.PIC1_Service4.Size = New System.Drawing.Size(20, 20)
        Me.PIC1_Service4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC1_Service4.TabIndex = 1776
        Me.PIC1_Service4.TabStop = False
        '
        'PIC1_Service5
        '
        Me.PIC1_Service5.Location = New System.Drawing.Point(432, 97)
        Me.PIC1_Service5.Name = "PIC1_Service5"
        Me.PIC1_Service5.Size = New System.Drawing.Size(20, 20)
        Me.PIC1_Service5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC1_Service5.TabIndex = 1772
        Me.PIC1_Service5.TabStop = False
        '
        'PIC1_Service6
        '
        Me.PIC1_Service6.Location = New System.Drawing.Point(408, 97)
        Me.PIC1_Service6.Name = "PIC1_Service6"
        Me.PIC1_Service6.Size = New System.Drawing.Size(20, 20)
        Me.PIC1_Service6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC1_Service6.TabIndex = 1774
        Me.PIC1_Service6.TabStop = False
        '
        'Value_LocationPic1
        '
        Me.Value_LocationPic1.BackColor = System.Drawing.Color.Black
        Me.Value_LocationPic1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_LocationPic1.Location = New System.Drawing.Point(4, 27)
        Me.Value_LocationPic1.Name = "Value_LocationPic1"
        Me.Value_LocationPic1.Size = New System.Drawing.Size(150, 85)
        Me.Value_LocationPic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_LocationPic1.TabIndex = 1758
        Me.Value_LocationPic1.TabStop = False
        '
        'Value_Data10Loc1
        '
        Me.Value_Data10Loc1.BackColor = System.Drawing.Color.Black
        Me.Value_Data10Loc1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data10Loc1.ForeColor = System.Drawing.Color.White
        Me.Value_Data10Loc1.Location = New System.Drawing.Point(348, 98)
        Me.Value_Data10Loc1.Name = "Value_Data10Loc1"
        Me.Value_Data10Loc1.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data10Loc1.TabIndex = 1781
        Me.Value_Data10Loc1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLB_Panel2
        '
        Me.SLB_Panel2.BackColor = System.Drawing.Color.Black
        Me.SLB_Panel2.Controls.Add(Me.PIC2_Service9)
        Me.SLB_Panel2.Controls.Add(Me.PIC2_Service8)
        Me.SLB_Panel2.Controls.Add(Me.PIC2_Service7)
        Me.SLB_Panel2.Controls.Add(Me.PIC2_Service1)
        Me.SLB_Panel2.Controls.Add(Me.PIC2_Service2)
        Me.SLB_Panel2.Controls.Add(Me.PIC2_Service3)
        Me.SLB_Panel2.Controls.Add(Me.PIC2_Service4)
        Me.SLB_Panel2.Controls.Add(Me.PIC2_Service5)
        Me.SLB_Panel2.Controls.Add(Me.PIC2_Service6)
        Me.SLB_Panel2.Controls.Add(Me.Value_Data9Loc2)
        Me.SLB_Panel2.Controls.Add(Me.Value_Data8Loc2)
        Me.SLB_Panel2.Controls.Add(Me.Value_Data7Loc2)
        Me.SLB_Panel2.Controls.Add(Me.Value_Data6Loc2)
        Me.SLB_Panel2.Controls.Add(Me.Value_Data5Loc2)
        Me.SLB_Panel2.Controls.Add(Me.Value_Data4Loc2)
        Me.SLB_Panel2.Controls.Add(Me.Value_Data3Loc2)
        Me.SLB_Panel2.Controls.Add(Me.Value_Data2Loc2)
        Me.SLB_Panel2.Controls.Add(Me.Value_Data1Loc2)
        Me.SLB_Panel2.Controls.Add(Me.Value_LocationPic2)
        Me.SLB_Panel2.Controls.Add(Me.Value_LocationName2)
        Me.SLB_Panel2.Controls.Add(Me.Value_LocationType2)
        Me.SLB_Panel2.Controls.Add(Me.Value_Data10Loc2)
        Me.SLB_Panel2.Location = New System.Drawing.Point(5, 254)
        Me.SLB_Panel2.Name = "SLB_Panel2"
        Me.SLB_Panel2.Size = New System.Drawing.Size(555, 119)
        Me.SLB_Panel2.TabIndex = 1818
        '
        'PIC2_Service9
        '
        Me.PIC2_Service9.Location = New System.Drawing.Point(337, 97)
        Me.PIC2_Service9.Name = "PIC2_Service9"
        Me.PIC2_Service9.Size = New System.Drawing.Size(20, 20)
        Me.PIC2_Service9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC2_Service9.TabIndex = 1967
        Me.PIC2_Service9.TabStop = False
        '
        'PIC2_Service8
        '
        Me.PIC2_Service8.Location = New System.Drawing.Point(361, 97)
        Me.PIC2_Service8.Name = "PIC2_Service8"
        Me.PIC2_Service8.Size = New System.Drawing.Size(20, 20)
        Me.PIC2_Service8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC2_Service8.TabIndex = 1966
        Me.PIC2_Service8.TabStop = False
        '
        'PIC2_Service7
        '
        Me.PIC2_Service7.Location = New System.Drawing.Point(385, 97)
        Me.PIC2_Service7.Name = "PIC2_Service7"
        Me.PIC2_Service7.Size = New System.Drawing.Size(20, 20)
        Me.PIC2_Service7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC2_Service7.TabIndex = 1968
        Me.PIC2_Service7.TabStop = False
        '
        'PIC2_Service1
        '
        Me.PIC2_Service1.Location = New System.Drawing.Point(529, 97)
        Me.PIC2_Service1.Name = "PIC2_Service1"
        Me.PIC2_Service1.Size = New System.Drawing.Size(20, 20)
        Me.PIC2_Service1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC2_Service1.TabIndex = 1965
        Me.PIC2_Service1.TabStop = False
        '
        'PIC2_Service2
        '
        Me.PIC2_Service2.Location = New System.Drawing.Point(505, 97)
        Me.PIC2_Service2.Name = "PIC2_Service2"
        Me.PIC2_Service2.Size = New System.Drawing.Size(20, 20)
        Me.PIC2_Service2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC2_Service2.TabIndex = 1964
        Me.PIC2_Service2.TabStop = False
        '
        'PIC2_Service3
        '
        Me.PIC2_Service3.Location = New System.Drawing.Point(481, 97)
        Me.PIC2_Service3.Name = "PIC2_Service3"
        Me.PIC2_Service3.Size = New System.Drawing.Size(20, 20)
        Me.PIC2_Service3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC2_Service3.TabIndex = 1963
        Me.PIC2_Service3.TabStop = False
        '
        'PIC2_Service4
        '
        Me.PIC2_Service4.Location = New System.Drawing.Point(457, 97)
        Me.PIC2_Service4.Name = "PIC2_Service4"
        Me.PIC2_Service4.Size = New System.Drawing.Size(20, 20)
        Me.PIC2_Service4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC2_Service4.TabIndex = 1962
        Me.PIC2_Service4.TabStop = False
        '
        'PIC2_Service5
        '
        Me.PIC2_Service5.Location = New System.Drawing.Point(433, 97)
        Me.PIC2_Service5.Name = "PIC2_Service5"
        Me.PIC2_Service5.Size = New System.Drawing.Size(20, 20)
        Me.PIC2_Service5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC2_Service5.TabIndex = 1960
        Me.PIC2_Service5.TabStop = False
        '
        'PIC2_Service6
        '
        Me.PIC2_Service6.Location = New System.Drawing.Point(409, 97)
        Me.PIC2_Service6.Name = "PIC2_Service6"
        Me.PIC2_Service6.Size = New System.Drawing.Size(20, 20)
        Me.PIC2_Service6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC2_Service6.TabIndex = 1961
        Me.PIC2_Service6.TabStop = False
        '
        'Value_Data9Loc2
        '
        Me.Value_Data9Loc2.BackColor = System.Drawing.Color.Black
        Me.Value_Data9Loc2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data9Loc2.ForeColor = System.Drawing.Color.White
        Me.Value_Data9Loc2.Location = New System.Drawing.Point(395, 79)
        Me.Value_Data9Loc2.Name = "Value_Data9Loc2"
        Me.Value_Data9Loc2.Size = New System.Drawing.Size(155, 18)
        Me.Value_Data9Loc2.TabIndex = 1769
        Me.Value_Data9Loc2.Text = "XXX.XX °K"
        Me.Value_Data9Loc2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data8Loc2
        '
        Me.Value_Data8Loc2.BackColor = System.Drawing.Color.Black
        Me.Value_Data8Loc2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data8Loc2.ForeColor = System.Drawing.Color.White
        Me.Value_Data8Loc2.Location = New System.Drawing.Point(348, 61)
        Me.Value_Data8Loc2.Name = "Value_Data8Loc2"
        Me.Value_Data8Loc2.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data8Loc2.TabIndex = 1768
        Me.Value_Data8Loc2.Text = "XXX.XX ATMOS"
        Me.Value_Data8Loc2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data7Loc2
        '
        Me.Value_Data7Loc2.AutoEllipsis = True
        Me.Value_Data7Loc2.BackColor = System.Drawing.Color.Black
        Me.Value_Data7Loc2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data7Loc2.ForeColor = System.Drawing.Color.White
        Me.Value_Data7Loc2.Location = New System.Drawing.Point(348, 43)
        Me.Value_Data7Loc2.Name = "Value_Data7Loc2"
        Me.Value_Data7Loc2.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data7Loc2.TabIndex = 1767
        Me.Value_Data7Loc2.Text = "ATMOSPHERE"
        Me.Value_Data7Loc2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data6Loc2
        '
        Me.Value_Data6Loc2.BackColor = System.Drawing.Color.Black
        Me.Value_Data6Loc2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data6Loc2.ForeColor = System.Drawing.Color.White
        Me.Value_Data6Loc2.Location = New System.Drawing.Point(382, 25)
        Me.Value_Data6Loc2.Name = "Value_Data6Loc2"
        Me.Value_Data6Loc2.Size = New System.Drawing.Size(168, 18)
        Me.Value_Data6Loc2.TabIndex = 1766
        Me.Value_Data6Loc2.Text = "NO TERRAFORM STATE"
        Me.Value_Data6Loc2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data5Loc2
        '
        Me.Value_Data5Loc2.AutoEllipsis = True
        Me.Value_Data5Loc2.BackColor = System.Drawing.Color.Black
        Me.Value_Data5Loc2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data5Loc2.ForeColor = System.Drawing.Color.White
        Me.Value_Data5Loc2.Location = New System.Drawing.Point(159, 98)
        Me.Value_Data5Loc2.Name = "Value_Data5Loc2"
        Me.Value_Data5Loc2.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data5Loc2.TabIndex = 1765
        Me.Value_Data5Loc2.Text = "LANDABLE"
        Me.Value_Data5Loc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data4Loc2
        '
        Me.Value_Data4Loc2.AutoEllipsis = True
        Me.Value_Data4Loc2.BackColor = System.Drawing.Color.Black
        Me.Value_Data4Loc2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data4Loc2.ForeColor = System.Drawing.Color.White
        Me.Value_Data4Loc2.Location = New System.Drawing.Point(159, 79)
        Me.Value_Data4Loc2.Name = "Value_Data4Loc2"
        Me.Value_Data4Loc2.Size = New System.Drawing.Size(230, 18)
        Me.Value_Data4Loc2.TabIndex = 1764
        Me.Value_Data4Loc2.Text = "XXX.XX G"
        Me.Value_Data4Loc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data3Loc2
        '
        Me.Value_Data3Loc2.AutoEllipsis = True
        Me.Value_Data3Loc2.BackColor = System.Drawing.Color.Black
        Me.Value_Data3Loc2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data3Loc2.ForeColor = System.Drawing.Color.White
        Me.Value_Data3Loc2.Location = New System.Drawing.Point(159, 61)
        Me.Value_Data3Loc2.Name = "Value_Data3Loc2"
        Me.Value_Data3Loc2.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data3Loc2.TabIndex = 1763
        Me.Value_Data3Loc2.Text = "XXX.XX X EARTH MASS"
        Me.Value_Data3Loc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data2Loc2
        '
        Me.Value_Data2Loc2.AutoEllipsis = True
        Me.Value_Data2Loc2.BackColor = System.Drawing.Color.Black
        Me.Value_Data2Loc2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data2Loc2.ForeColor = System.Drawing.Color.White
        Me.Value_Data2Loc2.Location = New System.Drawing.Point(159, 43)
        Me.Value_Data2Loc2.Name = "Value_Data2Loc2"
        Me.Value_Data2Loc2.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data2Loc2.TabIndex = 1762
        Me.Value_Data2Loc2.Text = "XXXXX KM DIAMETER"
        Me.Value_Data2Loc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data1Loc2
        '
        Me.Value_Data1Loc2.AutoEllipsis = True
        Me.Value_Data1Loc2.BackColor = System.Drawing.Color.Black
        Me.Value_Data1Loc2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data1Loc2.ForeColor = System.Drawing.Color.White
        Me.Value_Data1Loc2.Location = New System.Drawing.Point(159, 25)
        Me.Value_Data1Loc2.Name = "Value_Data1Loc2"
        Me.Value_Data1Loc2.Size = New System.Drawing.Size(222, 18)
        Me.Value_Data1Loc2.TabIndex = 1760
        Me.Value_Data1Loc2.Text = "XX.XXX LS FROM ENTRY POINT"
        Me.Value_Data1Loc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_LocationPic2
        '
        Me.Value_LocationPic2.BackColor = System.Drawing.Color.Black
        Me.Value_LocationPic2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_LocationPic2.Location = New System.Drawing.Point(4, 27)
        Me.Value_LocationPic2.Name = "Value_LocationPic2"
        Me.Value_LocationPic2.Size = New System.Drawing.Size(150, 85)
        Me.Value_LocationPic2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_LocationPic2.TabIndex = 1758
        Me.Value_LocationPic2.TabStop = False
        '
        'Value_LocationName2
        '
        Me.Value_LocationName2.BackColor = System.Drawing.Color.Orange
        Me.Value_LocationName2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Value_LocationName2.ForeColor = System.Drawing.Color.Black
        Me.Value_LocationName2.Location = New System.Drawing.Point(2, 2)
        Me.Value_LocationName2.Name = "Value_LocationName2"
        Me.Value_LocationName2.Size = New System.Drawing.Size(260, 20)
        Me.Value_LocationName2.TabIndex = 1759
        Me.Value_LocationName2.Text = "PLANET NAME"
        Me.Value_LocationName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_LocationType2
        '
        Me.Value_LocationType2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationType2.Font = New System.Drawing.Font("Sintony", 12.0!)
        Me.Value_LocationType2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_LocationType2.Location = New System.Drawing.Point(262, 2)
        Me.Value_LocationType2.Name = "Value_LocationType2"
        Me.Value_LocationType2.Size = New System.Drawing.Size(291, 20)
        Me.Value_LocationType2.TabIndex = 1761
        Me.Value_LocationType2.Text = "PLANET TYPE"
        Me.Value_LocationType2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data10Loc2
        '
        Me.Value_Data10Loc2.BackColor = System.Drawing.Color.Black
        Me.Value_Data10Loc2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data10Loc2.ForeColor = System.Drawing.Color.White
        Me.Value_Data10Loc2.Location = New System.Drawing.Point(348, 98)
        Me.Value_Data10Loc2.Name = "Value_Data10Loc2"
        Me.Value_Data10Loc2.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data10Loc2.TabIndex = 1782
        Me.Value_Data10Loc2.Text = "VULCANISM"
        Me.Value_Data10Loc2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLB_Panel3
        '
        Me.SLB_Panel3.BackColor = System.Drawing.Color.Black
        Me.SLB_Panel3.Controls.Add(Me.PIC3_Service9)
        Me.SLB_Panel3.Controls.Add(Me.PIC3_Service8)
        Me.SLB_Panel3.Controls.Add(Me.PIC3_Service7)
        Me.SLB_Panel3.Controls.Add(Me.PIC3_Service1)
        Me.SLB_Panel3.Controls.Add(Me.PIC3_Service2)
        Me.SLB_Panel3.Controls.Add(Me.PIC3_Service3)
        Me.SLB_Panel3.Controls.Add(Me.PIC3_Service4)
        Me.SLB_Panel3.Controls.Add(Me.PIC3_Service5)
        Me.SLB_Panel3.Controls.Add(Me.PIC3_Service6)
        Me.SLB_Panel3.Controls.Add(Me.Value_Data9Loc3)
        Me.SLB_Panel3.Controls.Add(Me.Value_Data8Loc3)
        Me.SLB_Panel3.Controls.Add(Me.Value_Data7Loc3)
        Me.SLB_Panel3.Controls.Add(Me.Value_Data6Loc3)
        Me.SLB_Panel3.Controls.Add(Me.Value_Data5Loc3)
        Me.SLB_Panel3.Controls.Add(Me.Value_Data4Loc3)
        Me.SLB_Panel3.Controls.Add(Me.Value_Data3Loc3)
        Me.SLB_Panel3.Controls.Add(Me.Value_Data2Loc3)
        Me.SLB_Panel3.Controls.Add(Me.Value_Data1Loc3)
        Me.SLB_Panel3.Controls.Add(Me.Value_LocationPic3)
        Me.SLB_Panel3.Controls.Add(Me.Value_LocationName3)
        Me.SLB_Panel3.Controls.Add(Me.Value_LocationType3)
        Me.SLB_Panel3.Controls.Add(Me.Value_Data10Loc3)
        Me.SLB_Panel3.Location = New System.Drawing.Point(5, 375)
        Me.SLB_Panel3.Name = "SLB_Panel3"
        Me.SLB_Panel3.Size = New System.Drawing.Size(555, 119)
        Me.SLB_Panel3.TabIndex = 1819
        '
        'PIC3_Service9
        '
        Me.PIC3_Service9.Location = New System.Drawing.Point(337, 97)
        Me.PIC3_Service9.Name = "PIC3_Service9"
        Me.PIC3_Service9.Size = New System.Drawing.Size(20, 20)
        Me.PIC3_Service9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC3_Service9.TabIndex = 1967
        Me.PIC3_Service9.TabStop = False
        '
        'PIC3_Service8
        '
        Me.PIC3_Service8.Location = New System.Drawing.Point(361, 97)
        Me.PIC3_Service8.Name = "PIC3_Service8"
        Me.PIC3_Service8.Size = New System.Drawing.Size(20, 20)
        Me.PIC3_Service8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC3_Service8.TabIndex = 1966
        Me.PIC3_Service8.TabStop = False
        '
        'PIC3_Service7
        '
        Me.PIC3_Service7.Location = New System.Drawing.Point(385, 97)
        Me.PIC3_Service7.Name = "PIC3_Service7"
        Me.PIC3_Service7.Size = New System.Drawing.Size(20, 20)
        Me.PIC3_Service7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC3_Service7.TabIndex = 1968
        Me.PIC3_Service7.TabStop = False
        '
        'PIC3_Service1
        '
        Me.PIC3_Service1.Location = New System.Drawing.Point(529, 97)
        Me.PIC3_Service1.Name = "PIC3_Service1"
        Me.PIC3_Service1.Size = New System.Drawing.Size(20, 20)
        Me.PIC3_Service1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC3_Service1.TabIndex = 1965
        Me.PIC3_Service1.TabStop = False
        '
        'PIC3_Service2
        '
        Me.PIC3_Service2.Location = New System.Drawing.Point(505, 97)
        Me.PIC3_Service2.Name = "PIC3_Service2"
        Me.PIC3_Service2.Size = New System.Drawing.Size(20, 20)
        Me.PIC3_Service2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC3_Service2.TabIndex = 1964
        Me.PIC3_Service2.TabStop = False
        '
        'PIC3_Service3
        '
        Me.PIC3_Service3.Location = New System.Drawing.Point(481, 97)
        Me.PIC3_Service3.Name = "PIC3_Service3"
        Me.PIC3_Service3.Size = New System.Drawing.Size(20, 20)
        Me.PIC3_Service3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC3_Service3.TabIndex = 1963
        Me.PIC3_Service3.TabStop = False
        '
        'PIC3_Service4
        '
        Me.PIC3_Service4.Location = New System.Drawing.Point(457, 97)
        Me.PIC3_Service4.Name = "PIC3_Service4"
        Me.PIC3_Service4.Size = New System.Drawing.Size(20, 20)
        Me.PIC3_Service4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC3_Service4.TabIndex = 1962
        Me.PIC3_Service4.TabStop = False
        '
        'PIC3_Service5
        '
        Me.PIC3_Service5.Location = New System.Drawing.Point(433, 97)
        Me.PIC3_Service5.Name = "PIC3_Service5"
        Me.PIC3_Service5.Size = New System.Drawing.Size(20, 20)
        Me.PIC3_Service5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC3_Service5.TabIndex = 1960
        Me.PIC3_Service5.TabStop = False
        '
        'PIC3_Service6
        '
        Me.PIC3_Service6.Location = New System.Drawing.Point(409, 97)
        Me.PIC3_Service6.Name = "PIC3_Service6"
        Me.PIC3_Service6.Size = New System.Drawing.Size(20, 20)
        Me.PIC3_Service6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC3_Service6.TabIndex = 1961
        Me.PIC3_Service6.TabStop = False
        '
        'Value_Data9Loc3
        '
        Me.Value_Data9Loc3.BackColor = System.Drawing.Color.Black
        Me.Value_Data9Loc3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data9Loc3.ForeColor = System.Drawing.Color.White
        Me.Value_Data9Loc3.Location = New System.Drawing.Point(395, 79)
        Me.Value_Data9Loc3.Name = "Value_Data9Loc3"
        Me.Value_Data9Loc3.Size = New System.Drawing.Size(155, 18)
        Me.Value_Data9Loc3.TabIndex = 1769
        Me.Value_Data9Loc3.Text = "XX VISITS"
        Me.Value_Data9Loc3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data8Loc3
        '
        Me.Value_Data8Loc3.BackColor = System.Drawing.Color.Black
        Me.Value_Data8Loc3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data8Loc3.ForeColor = System.Drawing.Color.White
        Me.Value_Data8Loc3.Location = New System.Drawing.Point(348, 61)
        Me.Value_Data8Loc3.Name = "Value_Data8Loc3"
        Me.Value_Data8Loc3.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data8Loc3.TabIndex = 1768
        Me.Value_Data8Loc3.Text = "LAST VISIT AT 22.22.2222"
        Me.Value_Data8Loc3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data7Loc3
        '
        Me.Value_Data7Loc3.AutoEllipsis = True
        Me.Value_Data7Loc3.BackColor = System.Drawing.Color.Black
        Me.Value_Data7Loc3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data7Loc3.ForeColor = System.Drawing.Color.White
        Me.Value_Data7Loc3.Location = New System.Drawing.Point(348, 43)
        Me.Value_Data7Loc3.Name = "Value_Data7Loc3"
        Me.Value_Data7Loc3.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data7Loc3.TabIndex = 1767
        Me.Value_Data7Loc3.Text = "CREATED AT 22.22.2222"
        Me.Value_Data7Loc3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data6Loc3
        '
        Me.Value_Data6Loc3.BackColor = System.Drawing.Color.Black
        Me.Value_Data6Loc3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data6Loc3.ForeColor = System.Drawing.Color.White
        Me.Value_Data6Loc3.Location = New System.Drawing.Point(382, 24)
        Me.Value_Data6Loc3.Name = "Value_Data6Loc3"
        Me.Value_Data6Loc3.Size = New System.Drawing.Size(168, 18)
        Me.Value_Data6Loc3.TabIndex = 1766
        Me.Value_Data6Loc3.Text = "PLANETARY-BASED"
        Me.Value_Data6Loc3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data5Loc3
        '
        Me.Value_Data5Loc3.BackColor = System.Drawing.Color.Black
        Me.Value_Data5Loc3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data5Loc3.ForeColor = System.Drawing.Color.White
        Me.Value_Data5Loc3.Location = New System.Drawing.Point(159, 98)
        Me.Value_Data5Loc3.Name = "Value_Data5Loc3"
        Me.Value_Data5Loc3.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data5Loc3.TabIndex = 1765
        Me.Value_Data5Loc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data4Loc3
        '
        Me.Value_Data4Loc3.BackColor = System.Drawing.Color.Black
        Me.Value_Data4Loc3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data4Loc3.ForeColor = System.Drawing.Color.White
        Me.Value_Data4Loc3.Location = New System.Drawing.Point(159, 79)
        Me.Value_Data4Loc3.Name = "Value_Data4Loc3"
        Me.Value_Data4Loc3.Size = New System.Drawing.Size(230, 18)
        Me.Value_Data4Loc3.TabIndex = 1764
        Me.Value_Data4Loc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data3Loc3
        '
        Me.Value_Data3Loc3.BackColor = System.Drawing.Color.Black
        Me.Value_Data3Loc3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data3Loc3.ForeColor = System.Drawing.Color.White
        Me.Value_Data3Loc3.Location = New System.Drawing.Point(159, 61)
        Me.Value_Data3Loc3.Name = "Value_Data3Loc3"
        Me.Value_Data3Loc3.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data3Loc3.TabIndex = 1763
        Me.Value_Data3Loc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data2Loc3
        '
        Me.Value_Data2Loc3.BackColor = System.Drawing.Color.Black
        Me.Value_Data2Loc3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data2Loc3.ForeColor = System.Drawing.Color.White
        Me.Value_Data2Loc3.Location = New System.Drawing.Point(159, 43)
        Me.Value_Data2Loc3.Name = "Value_Data2Loc3"
        Me.Value_Data2Loc3.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data2Loc3.TabIndex = 1762
        Me.Value_Data2Loc3.Text = "PLANET NAME"
        Me.Value_Data2Loc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data1Loc3
        '
        Me.Value_Data1Loc3.AutoEllipsis = True
        Me.Value_Data1Loc3.BackColor = System.Drawing.Color.Black
        Me.Value_Data1Loc3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data1Loc3.ForeColor = System.Drawing.Color.White
        Me.Value_Data1Loc3.Location = New System.Drawing.Point(159, 25)
        Me.Value_Data1Loc3.Name = "Value_Data1Loc3"
        Me.Value_Data1Loc3.Size = New System.Drawing.Size(222, 18)
        Me.Value_Data1Loc3.TabIndex = 1760
        Me.Value_Data1Loc3.Text = "XX.XXX LS FROM ENTRY POINT"
        Me.Value_Data1Loc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_LocationPic3
        '
        Me.Value_LocationPic3.BackColor = System.Drawing.Color.Black
        Me.Value_LocationPic3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_LocationPic3.Location = New System.Drawing.Point(4, 27)
        Me.Value_LocationPic3.Name = "Value_LocationPic3"
        Me.Value_LocationPic3.Size = New System.Drawing.Size(150, 85)
        Me.Value_LocationPic3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_LocationPic3.TabIndex = 1758
        Me.Value_LocationPic3.TabStop = False
        '
        'Value_LocationName3
        '
        Me.Value_LocationName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationName3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Value_LocationName3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_LocationName3.Location = New System.Drawing.Point(2, 2)
        Me.Value_LocationName3.Name = "Value_LocationName3"
        Me.Value_LocationName3.Size = New System.Drawing.Size(260, 20)
        Me.Value_LocationName3.TabIndex = 1759
        Me.Value_LocationName3.Text = "LOCATION NAME"
        Me.Value_LocationName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_LocationType3
        '
        Me.Value_LocationType3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationType3.Font = New System.Drawing.Font("Sintony", 12.0!)
        Me.Value_LocationType3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_LocationType3.Location = New System.Drawing.Point(262, 2)
        Me.Value_LocationType3.Name = "Value_LocationType3"
        Me.Value_LocationType3.Size = New System.Drawing.Size(291, 20)
        Me.Value_LocationType3.TabIndex = 1761
        Me.Value_LocationType3.Text = "LOCATION TYPE"
        Me.Value_LocationType3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data10Loc3
        '
        Me.Value_Data10Loc3.BackColor = System.Drawing.Color.Black
        Me.Value_Data10Loc3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data10Loc3.ForeColor = System.Drawing.Color.White
        Me.Value_Data10Loc3.Location = New System.Drawing.Point(348, 98)
        Me.Value_Data10Loc3.Name = "Value_Data10Loc3"
        Me.Value_Data10Loc3.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data10Loc3.TabIndex = 1783
        Me.Value_Data10Loc3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLB_Panel4
        '
        Me.SLB_Panel4.BackColor = System.Drawing.Color.Black
        Me.SLB_Panel4.Controls.Add(Me.PIC4_Service9)
        Me.SLB_Panel4.Controls.Add(Me.PIC4_Service8)
        Me.SLB_Panel4.Controls.Add(Me.PIC4_Service7)
        Me.SLB_Panel4.Controls.Add(Me.PIC4_Service1)
        Me.SLB_Panel4.Controls.Add(Me.PIC4_Service2)
        Me.SLB_Panel4.Controls.Add(Me.PIC4_Service3)
        Me.SLB_Panel4.Controls.Add(Me.PIC4_Service4)
        Me.SLB_Panel4.Controls.Add(Me.PIC4_Service5)
        Me.SLB_Panel4.Controls.Add(Me.PIC4_Service6)
        Me.SLB_Panel4.Controls.Add(Me.Value_Data9Loc4)
        Me.SLB_Panel4.Controls.Add(Me.Value_Data8Loc4)
        Me.SLB_Panel4.Controls.Add(Me.Value_Data7Loc4)
        Me.SLB_Panel4.Controls.Add(Me.Value_Data6Loc4)
        Me.SLB_Panel4.Controls.Add(Me.Value_Data5Loc4)
        Me.SLB_Panel4.Controls.Add(Me.Value_Data4Loc4)
        Me.SLB_Panel4.Controls.Add(Me.Value_Data3Loc4)
        Me.SLB_Panel4.Controls.Add(Me.Value_Data2Loc4)
        Me.SLB_Panel4.Controls.Add(Me.Value_Data1Loc4)
        Me.SLB_Panel4.Controls.Add(Me.Value_LocationPic4)
        Me.SLB_Panel4.Controls.Add(Me.Value_LocationName4)
        Me.SLB_Panel4.Controls.Add(Me.Value_LocationType4)
        Me.SLB_Panel4.Controls.Add(Me.Value_Data10Loc4)
        Me.SLB_Panel4.Location = New System.Drawing.Point(5, 496)
        Me.SLB_Panel4.Name = "SLB_Panel4"
        Me.SLB_Panel4.Size = New System.Drawing.Size(555, 119)
        Me.SLB_Panel4.TabIndex = 1820
        '
        'PIC4_Service9
        '
        Me.PIC4_Service9.Location = New System.Drawing.Point(337, 97)
        Me.PIC4_Service9.Name = "PIC4_Service9"
        Me.PIC4_Service9.Size = New System.Drawing.Size(20, 20)
        Me.PIC4_Service9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC4_Service9.TabIndex = 1967
        Me.PIC4_Service9.TabStop = False
        '
        'PIC4_Service8
        '
        Me.PIC4_Service8.Location = New System.Drawing.Point(361, 97)
        Me.PIC4_Service8.Name = "PIC4_Service8"
        Me.PIC4_Service8.Size = New System.Drawing.Size(20, 20)
        Me.PIC4_Service8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC4_Service8.TabIndex = 1966
        Me.PIC4_Service8.TabStop = False
        '
        'PIC4_Service7
        '
        Me.PIC4_Service7.Location = New System.Drawing.Point(385, 97)
        Me.PIC4_Service7.Name = "PIC4_Service7"
        Me.PIC4_Service7.Size = New System.Drawing.Size(20, 20)
        Me.PIC4_Service7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC4_Service7.TabIndex = 1968
        Me.PIC4_Service7.TabStop = False
        '
        'PIC4_Service1
        '
        Me.PIC4_Service1.Location = New System.Drawing.Point(529, 97)
        Me.PIC4_Service1.Name = "PIC4_Service1"
        Me.PIC4_Service1.Size = New System.Drawing.Size(20, 20)
        Me.PIC4_Service1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC4_Service1.TabIndex = 1965
        Me.PIC4_Service1.TabStop = False
        '
        'PIC4_Service2
        '
        Me.PIC4_Service2.Location = New System.Drawing.Point(505, 97)
        Me.PIC4_Service2.Name = "PIC4_Service2"
        Me.PIC4_Service2.Size = New System.Drawing.Size(20, 20)
        Me.PIC4_Service2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC4_Service2.TabIndex = 1964
        Me.PIC4_Service2.TabStop = False
        '
        'PIC4_Service3
        '
        Me.PIC4_Service3.Location = New System.Drawing.Point(481, 97)
        Me.PIC4_Service3.Name = "PIC4_Service3"
        Me.PIC4_Service3.Size = New System.Drawing.Size(20, 20)
        Me.PIC4_Service3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC4_Service3.TabIndex = 1963
        Me.PIC4_Service3.TabStop = False
        '
        'PIC4_Service4
        '
        Me.PIC4_Service4.Location = New System.Drawing.Point(457, 97)
        Me.PIC4_Service4.Name = "PIC4_Service4"
        Me.PIC4_Service4.Size = New System.Drawing.Size(20, 20)
        Me.PIC4_Service4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC4_Service4.TabIndex = 1962
        Me.PIC4_Service4.TabStop = False
        '
        'PIC4_Service5
        '
        Me.PIC4_Service5.Location = New System.Drawing.Point(433, 97)
        Me.PIC4_Service5.Name = "PIC4_Service5"
        Me.PIC4_Service5.Size = New System.Drawing.Size(20, 20)
        Me.PIC4_Service5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC4_Service5.TabIndex = 1960
        Me.PIC4_Service5.TabStop = False
        '
        'PIC4_Service6
        '
        Me.PIC4_Service6.Location = New System.Drawing.Point(409, 97)
        Me.PIC4_Service6.Name = "PIC4_Service6"
        Me.PIC4_Service6.Size = New System.Drawing.Size(20, 20)
        Me.PIC4_Service6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC4_Service6.TabIndex = 1961
        Me.PIC4_Service6.TabStop = False
        '
        'Value_Data9Loc4
        '
        Me.Value_Data9Loc4.BackColor = System.Drawing.Color.Black
        Me.Value_Data9Loc4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data9Loc4.ForeColor = System.Drawing.Color.White
        Me.Value_Data9Loc4.Location = New System.Drawing.Point(395, 79)
        Me.Value_Data9Loc4.Name = "Value_Data9Loc4"
        Me.Value_Data9Loc4.Size = New System.Drawing.Size(155, 18)
        Me.Value_Data9Loc4.TabIndex = 1769
        Me.Value_Data9Loc4.Text = "XX VISITS"
        Me.Value_Data9Loc4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data8Loc4
        '
        Me.Value_Data8Loc4.BackColor = System.Drawing.Color.Black
        Me.Value_Data8Loc4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data8Loc4.ForeColor = System.Drawing.Color.White
        Me.Value_Data8Loc4.Location = New System.Drawing.Point(348, 61)
        Me.Value_Data8Loc4.Name = "Value_Data8Loc4"
        Me.Value_Data8Loc4.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data8Loc4.TabIndex = 1768
        Me.Value_Data8Loc4.Text = "LAST VISIT AT 22.22.2222"
        Me.Value_Data8Loc4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data7Loc4
        '
        Me.Value_Data7Loc4.AutoEllipsis = True
        Me.Value_Data7Loc4.BackColor = System.Drawing.Color.Black
        Me.Value_Data7Loc4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data7Loc4.ForeColor = System.Drawing.Color.White
        Me.Value_Data7Loc4.Location = New System.Drawing.Point(348, 43)
        Me.Value_Data7Loc4.Name = "Value_Data7Loc4"
        Me.Value_Data7Loc4.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data7Loc4.TabIndex = 1767
        Me.Value_Data7Loc4.Text = "LAST UPDATE AT 22.22.22222"
        Me.Value_Data7Loc4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data6Loc4
        '
        Me.Value_Data6Loc4.BackColor = System.Drawing.Color.Black
        Me.Value_Data6Loc4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data6Loc4.ForeColor = System.Drawing.Color.White
        Me.Value_Data6Loc4.Location = New System.Drawing.Point(382, 25)
        Me.Value_Data6Loc4.Name = "Value_Data6Loc4"
        Me.Value_Data6Loc4.Size = New System.Drawing.Size(168, 18)
        Me.Value_Data6Loc4.TabIndex = 1766
        Me.Value_Data6Loc4.Text = "ECONOMY"
        Me.Value_Data6Loc4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data5Loc4
        '
        Me.Value_Data5Loc4.BackColor = System.Drawing.Color.Black
        Me.Value_Data5Loc4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data5Loc4.ForeColor = System.Drawing.Color.White
        Me.Value_Data5Loc4.Location = New System.Drawing.Point(159, 98)
        Me.Value_Data5Loc4.Name = "Value_Data5Loc4"
        Me.Value_Data5Loc4.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data5Loc4.TabIndex = 1765
        Me.Value_Data5Loc4.Text = "FACTION STATE"
        Me.Value_Data5Loc4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data4Loc4
        '
        Me.Value_Data4Loc4.AutoEllipsis = True
        Me.Value_Data4Loc4.BackColor = System.Drawing.Color.Black
        Me.Value_Data4Loc4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data4Loc4.ForeColor = System.Drawing.Color.White
        Me.Value_Data4Loc4.Location = New System.Drawing.Point(159, 79)
        Me.Value_Data4Loc4.Name = "Value_Data4Loc4"
        Me.Value_Data4Loc4.Size = New System.Drawing.Size(230, 18)
        Me.Value_Data4Loc4.TabIndex = 1764
        Me.Value_Data4Loc4.Text = "FACTION NAME"
        Me.Value_Data4Loc4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data3Loc4
        '
        Me.Value_Data3Loc4.BackColor = System.Drawing.Color.Black
        Me.Value_Data3Loc4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data3Loc4.ForeColor = System.Drawing.Color.White
        Me.Value_Data3Loc4.Location = New System.Drawing.Point(159, 61)
        Me.Value_Data3Loc4.Name = "Value_Data3Loc4"
        Me.Value_Data3Loc4.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data3Loc4.TabIndex = 1763
        Me.Value_Data3Loc4.Text = "GOVERNMENT"
        Me.Value_Data3Loc4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data2Loc4
        '
        Me.Value_Data2Loc4.BackColor = System.Drawing.Color.Black
        Me.Value_Data2Loc4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data2Loc4.ForeColor = System.Drawing.Color.White
        Me.Value_Data2Loc4.Location = New System.Drawing.Point(159, 43)
        Me.Value_Data2Loc4.Name = "Value_Data2Loc4"
        Me.Value_Data2Loc4.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data2Loc4.TabIndex = 1762
        Me.Value_Data2Loc4.Text = "ALLEGIANCE"
        Me.Value_Data2Loc4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data1Loc4
        '
        Me.Value_Data1Loc4.AutoEllipsis = True
        Me.Value_Data1Loc4.BackColor = System.Drawing.Color.Black
        Me.Value_Data1Loc4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data1Loc4.ForeColor = System.Drawing.Color.White
        Me.Value_Data1Loc4.Location = New System.Drawing.Point(159, 25)
        Me.Value_Data1Loc4.Name = "Value_Data1Loc4"
        Me.Value_Data1Loc4.Size = New System.Drawing.Size(222, 18)
        Me.Value_Data1Loc4.TabIndex = 1760
        Me.Value_Data1Loc4.Text = "XX.XXX LS FROM ENTRY POINT"
        Me.Value_Data1Loc4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_LocationPic4
        '
        Me.Value_LocationPic4.BackColor = System.Drawing.Color.Black
        Me.Value_LocationPic4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_LocationPic4.Location = New System.Drawing.Point(4, 27)
        Me.Value_LocationPic4.Name = "Value_LocationPic4"
        Me.Value_LocationPic4.Size = New System.Drawing.Size(150, 85)
        Me.Value_LocationPic4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_LocationPic4.TabIndex = 1758
        Me.Value_LocationPic4.TabStop = False
        '
        'Value_LocationName4
        '
        Me.Value_LocationName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationName4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Value_LocationName4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_LocationName4.Location = New System.Drawing.Point(2, 2)
        Me.Value_LocationName4.Name = "Value_LocationName4"
        Me.Value_LocationName4.Size = New System.Drawing.Size(260, 20)
        Me.Value_LocationName4.TabIndex = 1759
        Me.Value_LocationName4.Text = "STATION NAME"
        Me.Value_LocationName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_LocationType4
        '
        Me.Value_LocationType4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationType4.Font = New System.Drawing.Font("Sintony", 12.0!)
        Me.Value_LocationType4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_LocationType4.Location = New System.Drawing.Point(262, 2)
        Me.Value_LocationType4.Name = "Value_LocationType4"
        Me.Value_LocationType4.Size = New System.Drawing.Size(291, 20)
        Me.Value_LocationType4.TabIndex = 1761
        Me.Value_LocationType4.Text = "STATION TYPE"
        Me.Value_LocationType4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data10Loc4
        '
        Me.Value_Data10Loc4.BackColor = System.Drawing.Color.Black
        Me.Value_Data10Loc4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data10Loc4.ForeColor = System.Drawing.Color.White
        Me.Value_Data10Loc4.Location = New System.Drawing.Point(348, 98)
        Me.Value_Data10Loc4.Name = "Value_Data10Loc4"
        Me.Value_Data10Loc4.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data10Loc4.TabIndex = 1784
        Me.Value_Data10Loc4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SystemNotesBlock_Panel
        '
        Me.SystemNotesBlock_Panel.BackColor = System.Drawing.Color.Black
        Me.SystemNotesBlock_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SystemNotesBlock_Panel.Controls.Add(Me.Notebox)
        Me.SystemNotesBlock_Panel.Location = New System.Drawing.Point(5, 765)
        Me.SystemNotesBlock_Panel.Name = "SystemNotesBlock_Panel"
        Me.SystemNotesBlock_Panel.Size = New System.Drawing.Size(579, 105)
        Me.SystemNotesBlock_Panel.TabIndex = 1821
        '
        'SLB_Panel5
        '
        Me.SLB_Panel5.BackColor = System.Drawing.Color.Black
        Me.SLB_Panel5.Controls.Add(Me.PIC5_Service9)
        Me.SLB_Panel5.Controls.Add(Me.Value_Data9Loc5)
        Me.SLB_Panel5.Controls.Add(Me.PIC5_Service8)
        Me.SLB_Panel5.Controls.Add(Me.Value_Data8Loc5)
        Me.SLB_Panel5.Controls.Add(Me.PIC5_Service7)
        Me.SLB_Panel5.Controls.Add(Me.Value_Data7Loc5)
        Me.SLB_Panel5.Controls.Add(Me.PIC5_Service1)
        Me.SLB_Panel5.Controls.Add(Me.PIC5_Service2)
        Me.SLB_Panel5.Controls.Add(Me.Value_Data6Loc5)
        Me.SLB_Panel5.Controls.Add(Me.PIC5_Service3)
        Me.SLB_Panel5.Controls.Add(Me.Value_Data5Loc5)
        Me.SLB_Panel5.Controls.Add(Me.PIC5_Service4)
        Me.SLB_Panel5.Controls.Add(Me.Value_Data4Loc5)
        Me.SLB_Panel5.Controls.Add(Me.PIC5_Service5)
        Me.SLB_Panel5.Controls.Add(Me.Value_Data3Loc5)
        Me.SLB_Panel5.Controls.Add(Me.PIC5_Service6)
        Me.SLB_Panel5.Controls.Add(Me.Value_Data2Loc5)
        Me.SLB_Panel5.Controls.Add(Me.Value_Data1Loc5)
        Me.SLB_Panel5.Controls.Add(Me.Value_LocationPic5)
        Me.SLB_Panel5.Controls.Add(Me.Value_LocationName5)
        Me.SLB_Panel5.Controls.Add(Me.Value_LocationType5)
        Me.SLB_Panel5.Controls.Add(Me.Value_Data10Loc5)
        Me.SLB_Panel5.Location = New System.Drawing.Point(6, 617)
        Me.SLB_Panel5.Name = "SLB_Panel5"
        Me.SLB_Panel5.Size = New System.Drawing.Size(555, 119)
        Me.SLB_Panel5.TabIndex = 1821
        '
        'PIC5_Service9
        '
        Me.PIC5_Service9.Location = New System.Drawing.Point(336, 97)
        Me.PIC5_Service9.Name = "PIC5_Service9"
        Me.PIC5_Service9.Size = New System.Drawing.Size(20, 20)
        Me.PIC5_Service9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC5_Service9.TabIndex = 1976
        Me.PIC5_Service9.TabStop = False
        '
        'Value_Data9Loc5
        '
        Me.Value_Data9Loc5.BackColor = System.Drawing.Color.Black
        Me.Value_Data9Loc5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data9Loc5.ForeColor = System.Drawing.Color.White
        Me.Value_Data9Loc5.Location = New System.Drawing.Point(395, 79)
        Me.Value_Data9Loc5.Name = "Value_Data9Loc5"
        Me.Value_Data9Loc5.Size = New System.Drawing.Size(155, 18)
        Me.Value_Data9Loc5.TabIndex = 1769
        Me.Value_Data9Loc5.Text = "XX VISITS"
        Me.Value_Data9Loc5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PIC5_Service8
        '
        Me.PIC5_Service8.Location = New System.Drawing.Point(360, 97)
        Me.PIC5_Service8.Name = "PIC5_Service8"
        Me.PIC5_Service8.Size = New System.Drawing.Size(20, 20)
        Me.PIC5_Service8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC5_Service8.TabIndex = 1975
        Me.PIC5_Service8.TabStop = False
        '
        'Value_Data8Loc5
        '
        Me.Value_Data8Loc5.BackColor = System.Drawing.Color.Black
        Me.Value_Data8Loc5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data8Loc5.ForeColor = System.Drawing.Color.White
        Me.Value_Data8Loc5.Location = New System.Drawing.Point(348, 61)
        Me.Value_Data8Loc5.Name = "Value_Data8Loc5"
        Me.Value_Data8Loc5.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data8Loc5.TabIndex = 1768
        Me.Value_Data8Loc5.Text = "LAST VISIT AT 22.22.2222"
        Me.Value_Data8Loc5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PIC5_Service7
        '
        Me.PIC5_Service7.Location = New System.Drawing.Point(384, 97)
        Me.PIC5_Service7.Name = "PIC5_Service7"
        Me.PIC5_Service7.Size = New System.Drawing.Size(20, 20)
        Me.PIC5_Service7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC5_Service7.TabIndex = 1977
        Me.PIC5_Service7.TabStop = False
        '
        'Value_Data7Loc5
        '
        Me.Value_Data7Loc5.AutoEllipsis = True
        Me.Value_Data7Loc5.BackColor = System.Drawing.Color.Black
        Me.Value_Data7Loc5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data7Loc5.ForeColor = System.Drawing.Color.White
        Me.Value_Data7Loc5.Location = New System.Drawing.Point(348, 43)
        Me.Value_Data7Loc5.Name = "Value_Data7Loc5"
        Me.Value_Data7Loc5.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data7Loc5.TabIndex = 1767
        Me.Value_Data7Loc5.Text = "LAST UPDATE AT 22.22.22222"
        Me.Value_Data7Loc5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PIC5_Service1
        '
        Me.PIC5_Service1.Location = New System.Drawing.Point(528, 97)
        Me.PIC5_Service1.Name = "PIC5_Service1"
        Me.PIC5_Service1.Size = New System.Drawing.Size(20, 20)
        Me.PIC5_Service1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC5_Service1.TabIndex = 1974
        Me.PIC5_Service1.TabStop = False
        '
        'PIC5_Service2
        '
        Me.PIC5_Service2.Location = New System.Drawing.Point(504, 97)
        Me.PIC5_Service2.Name = "PIC5_Service2"
        Me.PIC5_Service2.Size = New System.Drawing.Size(20, 20)
        Me.PIC5_Service2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC5_Service2.TabIndex = 1973
        Me.PIC5_Service2.TabStop = False
        '
        'Value_Data6Loc5
        '
        Me.Value_Data6Loc5.BackColor = System.Drawing.Color.Black
        Me.Value_Data6Loc5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data6Loc5.ForeColor = System.Drawing.Color.White
        Me.Value_Data6Loc5.Location = New System.Drawing.Point(382, 25)
        Me.Value_Data6Loc5.Name = "Value_Data6Loc5"
        Me.Value_Data6Loc5.Size = New System.Drawing.Size(168, 18)
        Me.Value_Data6Loc5.TabIndex = 1766
        Me.Value_Data6Loc5.Text = "ECONOMY"
        Me.Value_Data6Loc5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PIC5_Service3
        '
        Me.PIC5_Service3.Location = New System.Drawing.Point(480, 97)
        Me.PIC5_Service3.Name = "PIC5_Service3"
        Me.PIC5_Service3.Size = New System.Drawing.Size(20, 20)
        Me.PIC5_Service3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC5_Service3.TabIndex = 1972
        Me.PIC5_Service3.TabStop = False
        '
        'Value_Data5Loc5
        '
        Me.Value_Data5Loc5.BackColor = System.Drawing.Color.Black
        Me.Value_Data5Loc5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data5Loc5.ForeColor = System.Drawing.Color.White
        Me.Value_Data5Loc5.Location = New System.Drawing.Point(159, 98)
        Me.Value_Data5Loc5.Name = "Value_Data5Loc5"
        Me.Value_Data5Loc5.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data5Loc5.TabIndex = 1765
        Me.Value_Data5Loc5.Text = "FACTION STATE"
        Me.Value_Data5Loc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PIC5_Service4
        '
        Me.PIC5_Service4.Location = New System.Drawing.Point(456, 97)
        Me.PIC5_Service4.Name = "PIC5_Service4"
        Me.PIC5_Service4.Size = New System.Drawing.Size(20, 20)
        Me.PIC5_Service4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC5_Service4.TabIndex = 1971
        Me.PIC5_Service4.TabStop = False
        '
        'Value_Data4Loc5
        '
        Me.Value_Data4Loc5.AutoEllipsis = True
        Me.Value_Data4Loc5.BackColor = System.Drawing.Color.Black
        Me.Value_Data4Loc5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data4Loc5.ForeColor = System.Drawing.Color.White
        Me.Value_Data4Loc5.Location = New System.Drawing.Point(159, 79)
        Me.Value_Data4Loc5.Name = "Value_Data4Loc5"
        Me.Value_Data4Loc5.Size = New System.Drawing.Size(230, 18)
        Me.Value_Data4Loc5.TabIndex = 1764
        Me.Value_Data4Loc5.Text = "FACTION NAME"
        Me.Value_Data4Loc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PIC5_Service5
        '
        Me.PIC5_Service5.Location = New System.Drawing.Point(432, 97)
        Me.PIC5_Service5.Name = "PIC5_Service5"
        Me.PIC5_Service5.Size = New System.Drawing.Size(20, 20)
        Me.PIC5_Service5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC5_Service5.TabIndex = 1969
        Me.PIC5_Service5.TabStop = False
        '
        'Value_Data3Loc5
        '
        Me.Value_Data3Loc5.BackColor = System.Drawing.Color.Black
        Me.Value_Data3Loc5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data3Loc5.ForeColor = System.Drawing.Color.White
        Me.Value_Data3Loc5.Location = New System.Drawing.Point(159, 61)
        Me.Value_Data3Loc5.Name = "Value_Data3Loc5"
        Me.Value_Data3Loc5.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data3Loc5.TabIndex = 1763
        Me.Value_Data3Loc5.Text = "GOVERNMENT"
        Me.Value_Data3Loc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PIC5_Service6
        '
        Me.PIC5_Service6.Location = New System.Drawing.Point(408, 97)
        Me.PIC5_Service6.Name = "PIC5_Service6"
        Me.PIC5_Service6.Size = New System.Drawing.Size(20, 20)
        Me.PIC5_Service6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC5_Service6.TabIndex = 1970
        Me.PIC5_Service6.TabStop = False
        '
        'Value_Data2Loc5
        '
        Me.Value_Data2Loc5.BackColor = System.Drawing.Color.Black
        Me.Value_Data2Loc5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data2Loc5.ForeColor = System.Drawing.Color.White
        Me.Value_Data2Loc5.Location = New System.Drawing.Point(159, 43)
        Me.Value_Data2Loc5.Name = "Value_Data2Loc5"
        Me.Value_Data2Loc5.Size = New System.Drawing.Size(192, 18)
        Me.Value_Data2Loc5.TabIndex = 1762
        Me.Value_Data2Loc5.Text = "ALLEGIANCE"
        Me.Value_Data2Loc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Data1Loc5
        '
        Me.Value_Data1Loc5.AutoEllipsis = True
        Me.Value_Data1Loc5.BackColor = System.Drawing.Color.Black
        Me.Value_Data1Loc5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data1Loc5.ForeColor = System.Drawing.Color.White
        Me.Value_Data1Loc5.Location = New System.Drawing.Point(159, 25)
        Me.Value_Data1Loc5.Name = "Value_Data1Loc5"
        Me.Value_Data1Loc5.Size = New System.Drawing.Size(222, 18)
        Me.Value_Data1Loc5.TabIndex = 1760
        Me.Value_Data1Loc5.Text = "XX.XXX LS FROM ENTRY POINT"
        Me.Value_Data1Loc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_LocationPic5
        '
        Me.Value_LocationPic5.BackColor = System.Drawing.Color.Black
        Me.Value_LocationPic5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_LocationPic5.Location = New System.Drawing.Point(4, 27)
        Me.Value_LocationPic5.Name = "Value_LocationPic5"
        Me.Value_LocationPic5.Size = New System.Drawing.Size(150, 85)
        Me.Value_LocationPic5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_LocationPic5.TabIndex = 1758
        Me.Value_LocationPic5.TabStop = False
        '
        'Value_LocationName5
        '
        Me.Value_LocationName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationName5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Value_LocationName5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_LocationName5.Location = New System.Drawing.Point(2, 2)
        Me.Value_LocationName5.Name = "Value_LocationName5"
        Me.Value_LocationName5.Size = New System.Drawing.Size(260, 20)
        Me.Value_LocationName5.TabIndex = 1759
        Me.Value_LocationName5.Text = "STATION NAME"
        Me.Value_LocationName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_LocationType5
        '
        Me.Value_LocationType5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationType5.Font = New System.Drawing.Font("Sintony", 12.0!)
        Me.Value_LocationType5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_LocationType5.Location = New System.Drawing.Point(262, 2)
        Me.Value_LocationType5.Name = "Value_LocationType5"
        Me.Value_LocationType5.Size = New System.Drawing.Size(291, 20)
        Me.Value_LocationType5.TabIndex = 1761
        Me.Value_LocationType5.Text = "STATION TYPE"
        Me.Value_LocationType5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Data10Loc5
        '
        Me.Value_Data10Loc5.BackColor = System.Drawing.Color.Black
        Me.Value_Data10Loc5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Data10Loc5.ForeColor = System.Drawing.Color.White
        Me.Value_Data10Loc5.Location = New System.Drawing.Point(347, 98)
        Me.Value_Data10Loc5.Name = "Value_Data10Loc5"
        Me.Value_Data10Loc5.Size = New System.Drawing.Size(202, 18)
        Me.Value_Data10Loc5.TabIndex = 1785
        Me.Value_Data10Loc5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StarSystemBlock_Icon
        '
        Me.StarSystemBlock_Icon.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.StarSystemBlock_Icon.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.StarSystemBlock_Icon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StarSystemBlock_Icon.Location = New System.Drawing.Point(559, 30)
        Me.StarSystemBlock_Icon.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.StarSystemBlock_Icon.Name = "StarSystemBlock_Icon"
        Me.StarSystemBlock_Icon.Size = New System.Drawing.Size(25, 25)
        Me.StarSystemBlock_Icon.TabIndex = 1822
        Me.StarSystemBlock_Icon.Text = "q"
        Me.StarSystemBlock_Icon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SystemSummaryBlock_Icon
        '
        Me.SystemSummaryBlock_Icon.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SystemSummaryBlock_Icon.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.SystemSummaryBlock_Icon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SystemSummaryBlock_Icon.Location = New System.Drawing.Point(559, 64)
        Me.SystemSummaryBlock_Icon.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SystemSummaryBlock_Icon.Name = "SystemSummaryBlock_Icon"
        Me.SystemSummaryBlock_Icon.Size = New System.Drawing.Size(25, 25)
        Me.SystemSummaryBlock_Icon.TabIndex = 1823
        Me.SystemSummaryBlock_Icon.Text = "q"
        Me.SystemSummaryBlock_Icon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SystemSummaryBlock_Line
        '
        Me.SystemSummaryBlock_Line.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SystemSummaryBlock_Line.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SystemSummaryBlock_Line.ForeColor = System.Drawing.Color.Black
        Me.SystemSummaryBlock_Line.Location = New System.Drawing.Point(7, 93)
        Me.SystemSummaryBlock_Line.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SystemSummaryBlock_Line.Name = "SystemSummaryBlock_Line"
        Me.SystemSummaryBlock_Line.Size = New System.Drawing.Size(578, 3)
        Me.SystemSummaryBlock_Line.TabIndex = 1810
        Me.SystemSummaryBlock_Line.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_DelDes
        '
        Me.BTN_DelDes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_DelDes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DelDes.ForeColor = System.Drawing.Color.Black
        Me.BTN_DelDes.Location = New System.Drawing.Point(7, 35)
        Me.BTN_DelDes.Name = "BTN_DelDes"
        Me.BTN_DelDes.Size = New System.Drawing.Size(151, 20)
        Me.BTN_DelDes.TabIndex = 1782
        Me.BTN_DelDes.Text = "DESTINATION"
        Me.BTN_DelDes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Visualize_WD0
        '
        Me.BTN_Visualize_WD0.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Visualize_WD0.Font = New System.Drawing.Font("Webdings", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Visualize_WD0.ForeColor = System.Drawing.Color.White
        Me.BTN_Visualize_WD0.Location = New System.Drawing.Point(556, 98)
        Me.BTN_Visualize_WD0.Name = "BTN_Visualize_WD0"
        Me.BTN_Visualize_WD0.Size = New System.Drawing.Size(28, 30)
        Me.BTN_Visualize_WD0.TabIndex = 1829
        Me.BTN_Visualize_WD0.Text = "N"
        Me.BTN_Visualize_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Save
        '
        Me.BTN_Save.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Save.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Save.ForeColor = System.Drawing.Color.Black
        Me.BTN_Save.Location = New System.Drawing.Point(6, 873)
        Me.BTN_Save.Name = "BTN_Save"
        Me.BTN_Save.Size = New System.Drawing.Size(577, 20)
        Me.BTN_Save.TabIndex = 1830
        Me.BTN_Save.Text = "SAVE CHANGES"
        Me.BTN_Save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Summary_Open_Bottom
        '
        Me.BTN_Summary_Open_Bottom.BackColor = System.Drawing.Color.Black
        Me.BTN_Summary_Open_Bottom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Summary_Open_Bottom.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Summary_Open_Bottom.ForeColor = System.Drawing.Color.White
        Me.BTN_Summary_Open_Bottom.Location = New System.Drawing.Point(215, 879)
        Me.BTN_Summary_Open_Bottom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Summary_Open_Bottom.Name = "BTN_Summary_Open_Bottom"
        Me.BTN_Summary_Open_Bottom.Size = New System.Drawing.Size(160, 19)
        Me.BTN_Summary_Open_Bottom.TabIndex = 1832
        Me.BTN_Summary_Open_Bottom.Text = "SUMMARY"
        Me.BTN_Summary_Open_Bottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Summary_Open_Top
        '
        Me.BTN_Summary_Open_Top.BackColor = System.Drawing.Color.Black
        Me.BTN_Summary_Open_Top.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Summary_Open_Top.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Summary_Open_Top.ForeColor = System.Drawing.Color.White
        Me.BTN_Summary_Open_Top.Location = New System.Drawing.Point(215, 2)
        Me.BTN_Summary_Open_Top.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Summary_Open_Top.Name = "BTN_Summary_Open_Top"
        Me.BTN_Summary_Open_Top.Size = New System.Drawing.Size(160, 19)
        Me.BTN_Summary_Open_Top.TabIndex = 1834
        Me.BTN_Summary_Open_Top.Text = "SUMMARY"
        Me.BTN_Summary_Open_Top.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_Summary
        '
        Me.LB_Summary.BackColor = System.Drawing.Color.Black
        Me.LB_Summary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Summary.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Summary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LB_Summary.FormattingEnabled = True
        Me.LB_Summary.ItemHeight = 17
        Me.LB_Summary.Location = New System.Drawing.Point(265, 9)
        Me.LB_Summary.Name = "LB_Summary"
        Me.LB_Summary.Size = New System.Drawing.Size(202, 70)
        Me.LB_Summary.TabIndex = 1782
        '
        'SystemLocationsBlock
        '
        Me.SystemLocationsBlock.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SystemLocationsBlock.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.SystemLocationsBlock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SystemLocationsBlock.Location = New System.Drawing.Point(6, 98)
        Me.SystemLocationsBlock.Name = "SystemLocationsBlock"
        Me.SystemLocationsBlock.Size = New System.Drawing.Size(579, 30)
        Me.SystemLocationsBlock.TabIndex = 1813
        Me.SystemLocationsBlock.Text = "INNER SYSTEM LOCATIONS"
        Me.SystemLocationsBlock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BottomBotLine
        '
        Me.BottomBotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BottomBotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BottomBotLine.ForeColor = System.Drawing.Color.Black
        Me.BottomBotLine.Location = New System.Drawing.Point(215, 898)
        Me.BottomBotLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BottomBotLine.Name = "BottomBotLine"
        Me.BottomBotLine.Size = New System.Drawing.Size(160, 2)
        Me.BottomBotLine.TabIndex = 1956
        Me.BottomBotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BottomTopLine
        '
        Me.BottomTopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BottomTopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BottomTopLine.ForeColor = System.Drawing.Color.Black
        Me.BottomTopLine.Location = New System.Drawing.Point(215, 879)
        Me.BottomTopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BottomTopLine.Name = "BottomTopLine"
        Me.BottomTopLine.Size = New System.Drawing.Size(160, 1)
        Me.BottomTopLine.TabIndex = 1955
        Me.BottomTopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TopBotLine
        '
        Me.TopBotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TopBotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopBotLine.ForeColor = System.Drawing.Color.Black
        Me.TopBotLine.Location = New System.Drawing.Point(215, 19)
        Me.TopBotLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TopBotLine.Name = "TopBotLine"
        Me.TopBotLine.Size = New System.Drawing.Size(160, 2)
        Me.TopBotLine.TabIndex = 1958
        Me.TopBotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TopTopLine
        '
        Me.TopTopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TopTopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopTopLine.ForeColor = System.Drawing.Color.Black
        Me.TopTopLine.Location = New System.Drawing.Point(215, 2)
        Me.TopTopLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TopTopLine.Name = "TopTopLine"
        Me.TopTopLine.Size = New System.Drawing.Size(160, 1)
        Me.TopTopLine.TabIndex = 1957
        Me.TopTopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_FilterMarkets
        '
        Me.BTN_FilterMarkets.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_FilterMarkets.Image = CType(resources.GetObject("BTN_FilterMarkets.Image"), System.Drawing.Image)
        Me.BTN_FilterMarkets.Location = New System.Drawing.Point(7, 101)
        Me.BTN_FilterMarkets.Name = "BTN_FilterMarkets"
        Me.BTN_FilterMarkets.Size = New System.Drawing.Size(30, 24)
        Me.BTN_FilterMarkets.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_FilterMarkets.TabIndex = 1959
        Me.BTN_FilterMarkets.TabStop = False
        '
        'BTN_FilterLocs
        '
        Me.BTN_FilterLocs.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_FilterLocs.Image = My.Resources.Resources.Location1
        Me.BTN_FilterLocs.Location = New System.Drawing.Point(43, 101)
        Me.BTN_FilterLocs.Name = "BTN_FilterLocs"
        Me.BTN_FilterLocs.Size = New System.Drawing.Size(30, 24)
        Me.BTN_FilterLocs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_FilterLocs.TabIndex = 1960
        Me.BTN_FilterLocs.TabStop = False
        '
        'BTN_FilterBodies
        '
        Me.BTN_FilterBodies.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_FilterBodies.Image = My.Resources.Resources.MapGlobe
        Me.BTN_FilterBodies.Location = New System.Drawing.Point(79, 101)
        Me.BTN_FilterBodies.Name = "BTN_FilterBodies"
        Me.BTN_FilterBodies.Size = New System.Drawing.Size(30, 24)
        Me.BTN_FilterBodies.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_FilterBodies.TabIndex = 1961
        Me.BTN_FilterBodies.TabStop = False
        '
        'Panel_Summary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Purple
        Me.ClientSize = New System.Drawing.Size(591, 900)
        Me.Controls.Add(Me.BTN_FilterBodies)
        Me.Controls.Add(Me.BTN_FilterLocs)
        Me.Controls.Add(Me.BTN_FilterMarkets)
        Me.Controls.Add(Me.TopBotLine)
        Me.Controls.Add(Me.TopTopLine)
        Me.Controls.Add(Me.BottomBotLine)
        Me.Controls.Add(Me.BottomTopLine)
        Me.Controls.Add(Me.LB_Summary)
        Me.Controls.Add(Me.BTN_Summary_Open_Bottom)
        Me.Controls.Add(Me.BTN_Summary_Open_Top)
        Me.Controls.Add(Me.StarSystemBlock_Panel)
        Me.Controls.Add(Me.BTN_Save)
        Me.Controls.Add(Me.SystemSummaryBlock_Panel)
        Me.Controls.Add(Me.SystemLocationsBlock_Line)
        Me.Controls.Add(Me.BTN_Visualize_WD0)
        Me.Controls.Add(Me.BTN_DelDes)
        Me.Controls.Add(Me.SystemSummaryBlock_Icon)
        Me.Controls.Add(Me.StarSystemBlock_Icon)
        Me.Controls.Add(Me.SLB_ScrollBar)
        Me.Controls.Add(Me.SLB_Panel5)
        Me.Controls.Add(Me.SystemNotesBlock_Line)
        Me.Controls.Add(Me.SystemNotesBlock_Panel)
        Me.Controls.Add(Me.SLB_Panel4)
        Me.Controls.Add(Me.SLB_Panel3)
        Me.Controls.Add(Me.SLB_Panel2)
        Me.Controls.Add(Me.SLB_Panel1)
        Me.Controls.Add(Me.SystemNotesBlock)
        Me.Controls.Add(Me.SystemLocationsBlock)
        Me.Controls.Add(Me.StarSystemBlock_Line)
        Me.Controls.Add(Me.SystemSummaryBlock_Line)
        Me.Controls.Add(Me.SystemSummaryBlock)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.Panel_Info)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.StarSystemBlock)
        Me.Controls.Add(Me.Summary_BG)
        Me.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Panel_Summary"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Tag = "591; 900"
        Me.Text = "Panel_Summary"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Purple
        Me.SystemSummaryBlock_Panel.ResumeLayout(False)
        CType(Me.Value_AllegiancePic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StarSystemBlock_Panel.ResumeLayout(False)
        CType(Me.StarPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SLB_Panel1.ResumeLayout(False)
        CType(Me.PIC1_Service9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1_Service8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1_Service7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1_Service1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1_Service2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1_Service3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1_Service4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1_Service5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1_Service6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Value_LocationPic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SLB_Panel2.ResumeLayout(False)
        CType(Me.PIC2_Service9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2_Service8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2_Service7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2_Service1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2_Service2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2_Service3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2_Service4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2_Service5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2_Service6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Value_LocationPic2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SLB_Panel3.ResumeLayout(False)
        CType(Me.PIC3_Service9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3_Service8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3_Service7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3_Service1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3_Service2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3_Service3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3_Service4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3_Service5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3_Service6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Value_LocationPic3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SLB_Panel4.ResumeLayout(False)
        CType(Me.PIC4_Service9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4_Service8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4_Service7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4_Service1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4_Service2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4_Service3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4_Service4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4_Service5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4_Service6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Value_LocationPic4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SystemNotesBlock_Panel.ResumeLayout(False)
        Me.SystemNotesBlock_Panel.PerformLayout()
        Me.SLB_Panel5.ResumeLayout(False)
        CType(Me.PIC5_Service9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5_Service8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5_Service7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5_Service1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5_Service2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5_Service3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5_Service4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5_Service5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5_Service6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Value_LocationPic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_FilterMarkets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_FilterLocs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_FilterBodies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
