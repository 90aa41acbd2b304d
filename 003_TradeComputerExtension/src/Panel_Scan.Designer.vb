Partial Class Panel_Scan
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Scan))
        Me.BTN_Control = New System.Windows.Forms.Label()
        Me.BTN_Hide = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.SRT_Line = New System.Windows.Forms.Label()
        Me.SRT_StarSystem = New System.Windows.Forms.Label()
        Me.SRT_Landable = New System.Windows.Forms.Label()
        Me.SRT_Class = New System.Windows.Forms.Label()
        Me.SRT_Type = New System.Windows.Forms.Label()
        Me.SRT_Time = New System.Windows.Forms.Label()
        Me.SRT_Name = New System.Windows.Forms.Label()
        Me.SRT_ScanType = New System.Windows.Forms.Label()
        Me.StarSystem1 = New System.Windows.Forms.Label()
        Me.Land1 = New System.Windows.Forms.Label()
        Me.Class1 = New System.Windows.Forms.Label()
        Me.Type1 = New System.Windows.Forms.Label()
        Me.Time1 = New System.Windows.Forms.Label()
        Me.Name1 = New System.Windows.Forms.Label()
        Me.ScanType1 = New System.Windows.Forms.Label()
        Me.StarSystem2 = New System.Windows.Forms.Label()
        Me.Land2 = New System.Windows.Forms.Label()
        Me.Class2 = New System.Windows.Forms.Label()
        Me.Type2 = New System.Windows.Forms.Label()
        Me.Time2 = New System.Windows.Forms.Label()
        Me.Name2 = New System.Windows.Forms.Label()
        Me.ScanType2 = New System.Windows.Forms.Label()
        Me.StarSystem4 = New System.Windows.Forms.Label()
        Me.Land4 = New System.Windows.Forms.Label()
        Me.Class4 = New System.Windows.Forms.Label()
        Me.Type4 = New System.Windows.Forms.Label()
        Me.Time4 = New System.Windows.Forms.Label()
        Me.Name4 = New System.Windows.Forms.Label()
        Me.ScanType4 = New System.Windows.Forms.Label()
        Me.StarSystem3 = New System.Windows.Forms.Label()
        Me.Land3 = New System.Windows.Forms.Label()
        Me.Class3 = New System.Windows.Forms.Label()
        Me.Type3 = New System.Windows.Forms.Label()
        Me.Time3 = New System.Windows.Forms.Label()
        Me.Name3 = New System.Windows.Forms.Label()
        Me.ScanType3 = New System.Windows.Forms.Label()
        Me.StarSystem5 = New System.Windows.Forms.Label()
        Me.Land5 = New System.Windows.Forms.Label()
        Me.Class5 = New System.Windows.Forms.Label()
        Me.Type5 = New System.Windows.Forms.Label()
        Me.Time5 = New System.Windows.Forms.Label()
        Me.Name5 = New System.Windows.Forms.Label()
        Me.ScanType5 = New System.Windows.Forms.Label()
        Me.Back1 = New System.Windows.Forms.Label()
        Me.Back2 = New System.Windows.Forms.Label()
        Me.Back3 = New System.Windows.Forms.Label()
        Me.Back4 = New System.Windows.Forms.Label()
        Me.Back5 = New System.Windows.Forms.Label()
        Me.SB_Objects = New System.Windows.Forms.VScrollBar()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.TXT_ObjectDetails = New System.Windows.Forms.Label()
        Me.PIC_Object = New System.Windows.Forms.PictureBox()
        Me.Carto_BG = New System.Windows.Forms.Label()
        Me.TXT_ImageMissing = New System.Windows.Forms.Label()
        Me.BTN_ImageData = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Panel_BodyData = New System.Windows.Forms.Panel()
        Me.Element26 = New System.Windows.Forms.Label()
        Me.Element25 = New System.Windows.Forms.Label()
        Me.Element24 = New System.Windows.Forms.Label()
        Me.Element23 = New System.Windows.Forms.Label()
        Me.Element22 = New System.Windows.Forms.Label()
        Me.Element21 = New System.Windows.Forms.Label()
        Me.Element20 = New System.Windows.Forms.Label()
        Me.Element19 = New System.Windows.Forms.Label()
        Me.Element18 = New System.Windows.Forms.Label()
        Me.Element17 = New System.Windows.Forms.Label()
        Me.Element16 = New System.Windows.Forms.Label()
        Me.Element15 = New System.Windows.Forms.Label()
        Me.Element14 = New System.Windows.Forms.Label()
        Me.Element13 = New System.Windows.Forms.Label()
        Me.Element12 = New System.Windows.Forms.Label()
        Me.Element11 = New System.Windows.Forms.Label()
        Me.Element10 = New System.Windows.Forms.Label()
        Me.Element9 = New System.Windows.Forms.Label()
        Me.Element8 = New System.Windows.Forms.Label()
        Me.Element7 = New System.Windows.Forms.Label()
        Me.Element6 = New System.Windows.Forms.Label()
        Me.Element5 = New System.Windows.Forms.Label()
        Me.Element4 = New System.Windows.Forms.Label()
        Me.Element3 = New System.Windows.Forms.Label()
        Me.Element2 = New System.Windows.Forms.Label()
        Me.Element1 = New System.Windows.Forms.Label()
        Me.Element0 = New System.Windows.Forms.Label()
        Me.TXT_Composition = New System.Windows.Forms.Label()
        Me.TXT_BodyRingData = New System.Windows.Forms.Label()
        Me.TXT_Atmosphere = New System.Windows.Forms.Label()
        Me.Value_BodyComposition = New System.Windows.Forms.TextBox()
        Me.TB_BodyRings = New System.Windows.Forms.TextBox()
        Me.TB_Atmos = New System.Windows.Forms.TextBox()
        Me.TXT_BodyClass = New System.Windows.Forms.Label()
        Me.TXT_BodyTemp = New System.Windows.Forms.Label()
        Me.TXT_BodyMass = New System.Windows.Forms.Label()
        Me.TXT_BodyRadius = New System.Windows.Forms.Label()
        Me.TXT_BodyLandable = New System.Windows.Forms.Label()
        Me.TXT_BodyOrbit = New System.Windows.Forms.Label()
        Me.TXT_BodyRotation = New System.Windows.Forms.Label()
        Me.Value_BodyDistanceLS = New System.Windows.Forms.Label()
        Me.TXT_BodyGravity = New System.Windows.Forms.Label()
        Me.Value_BodyVolcanism = New System.Windows.Forms.Label()
        Me.Value_BodyClass = New System.Windows.Forms.Label()
        Me.Value_BodyTidal = New System.Windows.Forms.Label()
        Me.TXT_BodyDistancsLS = New System.Windows.Forms.Label()
        Me.Value_BodyPressure = New System.Windows.Forms.Label()
        Me.Value_BodyTemp = New System.Windows.Forms.Label()
        Me.Value_BodyMass = New System.Windows.Forms.Label()
        Me.Value_BodyTerraform = New System.Windows.Forms.Label()
        Me.TXT_BodyVolcanism = New System.Windows.Forms.Label()
        Me.Value_BodyRadius = New System.Windows.Forms.Label()
        Me.TXT_BodyTidal = New System.Windows.Forms.Label()
        Me.Value_BodyLandable = New System.Windows.Forms.Label()
        Me.TXT_BodyPressure = New System.Windows.Forms.Label()
        Me.Value_BodyOrbit = New System.Windows.Forms.Label()
        Me.Value_BodyRotation = New System.Windows.Forms.Label()
        Me.Value_BodyGravity = New System.Windows.Forms.Label()
        Me.TXT_BodyTerraform = New System.Windows.Forms.Label()
        Me.Panel_StarData = New System.Windows.Forms.Panel()
        Me.Value_StarDistanceLS = New System.Windows.Forms.Label()
        Me.TXT_StarRingData = New System.Windows.Forms.Label()
        Me.Value_StarAge = New System.Windows.Forms.Label()
        Me.Value_StarRotation = New System.Windows.Forms.Label()
        Me.TXT_StarDistanceLS = New System.Windows.Forms.Label()
        Me.Value_StarOrbit = New System.Windows.Forms.Label()
        Me.Value_StarMag = New System.Windows.Forms.Label()
        Me.Value_StarRadius = New System.Windows.Forms.Label()
        Me.TB_StarRingdata = New System.Windows.Forms.TextBox()
        Me.Value_StarMass = New System.Windows.Forms.Label()
        Me.Value_StarTemp = New System.Windows.Forms.Label()
        Me.TXT_StarClass = New System.Windows.Forms.Label()
        Me.Value_StarClass = New System.Windows.Forms.Label()
        Me.TXT_StarTemp = New System.Windows.Forms.Label()
        Me.TXT_StarMass = New System.Windows.Forms.Label()
        Me.TXT_StarAge = New System.Windows.Forms.Label()
        Me.TXT_StarRadius = New System.Windows.Forms.Label()
        Me.TXT_StarRotation = New System.Windows.Forms.Label()
        Me.TXT_StarMag = New System.Windows.Forms.Label()
        Me.TXT_StarOrbit = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Scan_Highlight = New System.Windows.Forms.Label()
        Me.WaitForCalc = New System.Windows.Forms.PictureBox()
        Me.BTN_ForceEDSM = New System.Windows.Forms.Label()
        CType(Me.PIC_Object, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_BodyData.SuspendLayout()
        Me.Panel_StarData.SuspendLayout()
        CType(Me.WaitForCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTN_Control
        '
        Me.BTN_Control.AutoEllipsis = True
        Me.BTN_Control.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Control.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Control.ForeColor = System.Drawing.Color.Black
        Me.BTN_Control.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Control.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(149, 30)
        Me.BTN_Control.TabIndex = 0
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Hide
        '
        Me.BTN_Hide.AutoEllipsis = True
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(1341, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(149, 30)
        Me.BTN_Hide.TabIndex = 1
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Info
        '
        Me.Panel_Info.AutoEllipsis = True
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(555, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(374, 30)
        Me.Panel_Info.TabIndex = 2
        Me.Panel_Info.Text = "SCAN PROTOCOL"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Line
        '
        Me.SRT_Line.AutoEllipsis = True
        Me.SRT_Line.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SRT_Line.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Line.ForeColor = System.Drawing.Color.Black
        Me.SRT_Line.Location = New System.Drawing.Point(21, 86)
        Me.SRT_Line.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Line.Name = "SRT_Line"
        Me.SRT_Line.Size = New System.Drawing.Size(1450, 2)
        Me.SRT_Line.TabIndex = 1300
        Me.SRT_Line.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_StarSystem
        '
        Me.SRT_StarSystem.AutoEllipsis = True
        Me.SRT_StarSystem.BackColor = System.Drawing.Color.Black
        Me.SRT_StarSystem.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_StarSystem.ForeColor = System.Drawing.Color.White
        Me.SRT_StarSystem.Location = New System.Drawing.Point(183, 55)
        Me.SRT_StarSystem.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_StarSystem.Name = "SRT_StarSystem"
        Me.SRT_StarSystem.Size = New System.Drawing.Size(198, 31)
        Me.SRT_StarSystem.TabIndex = 2245
        Me.SRT_StarSystem.Text = "STAR SYSTEM"
        Me.SRT_StarSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Landable
        '
        Me.SRT_Landable.AutoEllipsis = True
        Me.SRT_Landable.BackColor = System.Drawing.Color.Black
        Me.SRT_Landable.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Landable.ForeColor = System.Drawing.Color.White
        Me.SRT_Landable.Location = New System.Drawing.Point(1143, 55)
        Me.SRT_Landable.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Landable.Name = "SRT_Landable"
        Me.SRT_Landable.Size = New System.Drawing.Size(159, 31)
        Me.SRT_Landable.TabIndex = 2244
        Me.SRT_Landable.Text = "LANDABLE"
        Me.SRT_Landable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Class
        '
        Me.SRT_Class.AutoEllipsis = True
        Me.SRT_Class.BackColor = System.Drawing.Color.Black
        Me.SRT_Class.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Class.ForeColor = System.Drawing.Color.White
        Me.SRT_Class.Location = New System.Drawing.Point(915, 55)
        Me.SRT_Class.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Class.Name = "SRT_Class"
        Me.SRT_Class.Size = New System.Drawing.Size(216, 31)
        Me.SRT_Class.TabIndex = 2243
        Me.SRT_Class.Text = "CLASS"
        Me.SRT_Class.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Type
        '
        Me.SRT_Type.AutoEllipsis = True
        Me.SRT_Type.BackColor = System.Drawing.Color.Black
        Me.SRT_Type.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Type.ForeColor = System.Drawing.Color.White
        Me.SRT_Type.Location = New System.Drawing.Point(393, 55)
        Me.SRT_Type.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Type.Name = "SRT_Type"
        Me.SRT_Type.Size = New System.Drawing.Size(129, 31)
        Me.SRT_Type.TabIndex = 2241
        Me.SRT_Type.Text = "TYPE"
        Me.SRT_Type.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Time
        '
        Me.SRT_Time.AutoEllipsis = True
        Me.SRT_Time.BackColor = System.Drawing.Color.Black
        Me.SRT_Time.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Time.ForeColor = System.Drawing.Color.White
        Me.SRT_Time.Location = New System.Drawing.Point(1314, 55)
        Me.SRT_Time.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Time.Name = "SRT_Time"
        Me.SRT_Time.Size = New System.Drawing.Size(120, 31)
        Me.SRT_Time.TabIndex = 2240
        Me.SRT_Time.Text = "TIME"
        Me.SRT_Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Name
        '
        Me.SRT_Name.AutoEllipsis = True
        Me.SRT_Name.BackColor = System.Drawing.Color.Black
        Me.SRT_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Name.ForeColor = System.Drawing.Color.White
        Me.SRT_Name.Location = New System.Drawing.Point(534, 55)
        Me.SRT_Name.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Name.Name = "SRT_Name"
        Me.SRT_Name.Size = New System.Drawing.Size(369, 31)
        Me.SRT_Name.TabIndex = 2239
        Me.SRT_Name.Text = "NAME"
        Me.SRT_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_ScanType
        '
        Me.SRT_ScanType.AutoEllipsis = True
        Me.SRT_ScanType.BackColor = System.Drawing.Color.Black
        Me.SRT_ScanType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_ScanType.ForeColor = System.Drawing.Color.White
        Me.SRT_ScanType.Location = New System.Drawing.Point(21, 55)
        Me.SRT_ScanType.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_ScanType.Name = "SRT_ScanType"
        Me.SRT_ScanType.Size = New System.Drawing.Size(150, 31)
        Me.SRT_ScanType.TabIndex = 2238
        Me.SRT_ScanType.Text = "SCAN TYPE"
        Me.SRT_ScanType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StarSystem1
        '
        Me.StarSystem1.AutoEllipsis = True
        Me.StarSystem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.StarSystem1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StarSystem1.ForeColor = System.Drawing.Color.White
        Me.StarSystem1.Location = New System.Drawing.Point(183, 102)
        Me.StarSystem1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.StarSystem1.Name = "StarSystem1"
        Me.StarSystem1.Size = New System.Drawing.Size(198, 31)
        Me.StarSystem1.TabIndex = 2252
        Me.StarSystem1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StarSystem1.Visible = False
        '
        'Land1
        '
        Me.Land1.AutoEllipsis = True
        Me.Land1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Land1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Land1.ForeColor = System.Drawing.Color.White
        Me.Land1.Location = New System.Drawing.Point(1143, 102)
        Me.Land1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Land1.Name = "Land1"
        Me.Land1.Size = New System.Drawing.Size(159, 31)
        Me.Land1.TabIndex = 2251
        Me.Land1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Land1.Visible = False
        '
        'Class1
        '
        Me.Class1.AutoEllipsis = True
        Me.Class1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Class1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Class1.ForeColor = System.Drawing.Color.White
        Me.Class1.Location = New System.Drawing.Point(915, 102)
        Me.Class1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Class1.Name = "Class1"
        Me.Class1.Size = New System.Drawing.Size(216, 31)
        Me.Class1.TabIndex = 2250
        Me.Class1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Class1.Visible = False
        '
        'Type1
        '
        Me.Type1.AutoEllipsis = True
        Me.Type1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Type1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Type1.ForeColor = System.Drawing.Color.White
        Me.Type1.Location = New System.Drawing.Point(393, 102)
        Me.Type1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Type1.Name = "Type1"
        Me.Type1.Size = New System.Drawing.Size(129, 31)
        Me.Type1.TabIndex = 2249
        Me.Type1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Type1.Visible = False
        '
        'Time1
        '
        Me.Time1.AutoEllipsis = True
        Me.Time1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Time1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time1.ForeColor = System.Drawing.Color.White
        Me.Time1.Location = New System.Drawing.Point(1314, 102)
        Me.Time1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Time1.Name = "Time1"
        Me.Time1.Size = New System.Drawing.Size(120, 31)
        Me.Time1.TabIndex = 2248
        Me.Time1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Time1.Visible = False
        '
        'Name1
        '
        Me.Name1.AutoEllipsis = True
        Me.Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name1.ForeColor = System.Drawing.Color.White
        Me.Name1.Location = New System.Drawing.Point(534, 102)
        Me.Name1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Name1.Name = "Name1"
        Me.Name1.Size = New System.Drawing.Size(369, 31)
        Me.Name1.TabIndex = 2247
        Me.Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Name1.Visible = False
        '
        'ScanType1
        '
        Me.ScanType1.AutoEllipsis = True
        Me.ScanType1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ScanType1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScanType1.ForeColor = System.Drawing.Color.White
        Me.ScanType1.Location = New System.Drawing.Point(21, 102)
        Me.ScanType1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ScanType1.Name = "ScanType1"
        Me.ScanType1.Size = New System.Drawing.Size(150, 31)
        Me.ScanType1.TabIndex = 2246
        Me.ScanType1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ScanType1.Visible = False
        '
        'StarSystem2
        '
        Me.StarSystem2.AutoEllipsis = True
        Me.StarSystem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.StarSystem2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StarSystem2.ForeColor = System.Drawing.Color.White
        Me.StarSystem2.Location = New System.Drawing.Point(183, 142)
        Me.StarSystem2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.StarSystem2.Name = "StarSystem2"
        Me.StarSystem2.Size = New System.Drawing.Size(198, 31)
        Me.StarSystem2.TabIndex = 2259
        Me.StarSystem2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StarSystem2.Visible = False
        '
        'Land2
        '
        Me.Land2.AutoEllipsis = True
        Me.Land2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Land2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Land2.ForeColor = System.Drawing.Color.White
        Me.Land2.Location = New System.Drawing.Point(1143, 142)
        Me.Land2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Land2.Name = "Land2"
        Me.Land2.Size = New System.Drawing.Size(159, 31)
        Me.Land2.TabIndex = 2258
        Me.Land2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Land2.Visible = False
        '
        'Class2
        '
        Me.Class2.AutoEllipsis = True
        Me.Class2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Class2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Class2.ForeColor = System.Drawing.Color.White
        Me.Class2.Location = New System.Drawing.Point(915, 142)
        Me.Class2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Class2.Name = "Class2"
        Me.Class2.Size = New System.Drawing.Size(216, 31)
        Me.Class2.TabIndex = 2257
        Me.Class2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Class2.Visible = False
        '
        'Type2
        '
        Me.Type2.AutoEllipsis = True
        Me.Type2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Type2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Type2.ForeColor = System.Drawing.Color.White
        Me.Type2.Location = New System.Drawing.Point(393, 142)
        Me.Type2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Type2.Name = "Type2"
        Me.Type2.Size = New System.Drawing.Size(129, 31)
        Me.Type2.TabIndex = 2256
        Me.Type2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Type2.Visible = False
        '
        'Time2
        '
        Me.Time2.AutoEllipsis = True
        Me.Time2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Time2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time2.ForeColor = System.Drawing.Color.White
        Me.Time2.Location = New System.Drawing.Point(1314, 142)
        Me.Time2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Time2.Name = "Time2"
        Me.Time2.Size = New System.Drawing.Size(120, 31)
        Me.Time2.TabIndex = 2255
        Me.Time2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Time2.Visible = False
        '
        'Name2
        '
        Me.Name2.AutoEllipsis = True
        Me.Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name2.ForeColor = System.Drawing.Color.White
        Me.Name2.Location = New System.Drawing.Point(534, 142)
        Me.Name2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Name2.Name = "Name2"
        Me.Name2.Size = New System.Drawing.Size(369, 31)
        Me.Name2.TabIndex = 2254
        Me.Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Name2.Visible = False
        '
        'ScanType2
        '
        Me.ScanType2.AutoEllipsis = True
        Me.ScanType2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ScanType2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScanType2.ForeColor = System.Drawing.Color.White
        Me.ScanType2.Location = New System.Drawing.Point(21, 142)
        Me.ScanType2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ScanType2.Name = "ScanType2"
        Me.ScanType2.Size = New System.Drawing.Size(150, 31)
        Me.ScanType2.TabIndex = 2253
        Me.ScanType2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ScanType2.Visible = False
        '
        'StarSystem4
        '
        Me.StarSystem4.AutoEllipsis = True
        Me.StarSystem4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.StarSystem4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StarSystem4.ForeColor = System.Drawing.Color.White
        Me.StarSystem4.Location = New System.Drawing.Point(183, 222)
        Me.StarSystem4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.StarSystem4.Name = "StarSystem4"
        Me.StarSystem4.Size = New System.Drawing.Size(198, 31)
        Me.StarSystem4.TabIndex = 2273
        Me.StarSystem4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StarSystem4.Visible = False
        '
        'Land4
        '
        Me.Land4.AutoEllipsis = True
        Me.Land4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Land4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Land4.ForeColor = System.Drawing.Color.White
        Me.Land4.Location = New System.Drawing.Point(1143, 222)
        Me.Land4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Land4.Name = "Land4"
        Me.Land4.Size = New System.Drawing.Size(159, 31)
        Me.Land4.TabIndex = 2272
        Me.Land4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Land4.Visible = False
        '
        'Class4
        '
        Me.Class4.AutoEllipsis = True
        Me.Class4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Class4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Class4.ForeColor = System.Drawing.Color.White
        Me.Class4.Location = New System.Drawing.Point(915, 222)
        Me.Class4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Class4.Name = "Class4"
        Me.Class4.Size = New System.Drawing.Size(216, 31)
        Me.Class4.TabIndex = 2271
        Me.Class4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Class4.Visible = False
        '
        'Type4
        '
        Me.Type4.AutoEllipsis = True
        Me.Type4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Type4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Type4.ForeColor = System.Drawing.Color.White
        Me.Type4.Location = New System.Drawing.Point(393, 222)
        Me.Type4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Type4.Name = "Type4"
        Me.Type4.Size = New System.Drawing.Size(129, 31)
        Me.Type4.TabIndex = 2270
        Me.Type4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Type4.Visible = False
        '
        'Time4
        '
        Me.Time4.AutoEllipsis = True
        Me.Time4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Time4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time4.ForeColor = System.Drawing.Color.White
        Me.Time4.Location = New System.Drawing.Point(1314, 222)
        Me.Time4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Time4.Name = "Time4"
        Me.Time4.Size = New System.Drawing.Size(120, 31)
        Me.Time4.TabIndex = 2269
        Me.Time4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Time4.Visible = False
        '
        'Name4
        '
        Me.Name4.AutoEllipsis = True
        Me.Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name4.ForeColor = System.Drawing.Color.White
        Me.Name4.Location = New System.Drawing.Point(534, 222)
        Me.Name4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Name4.Name = "Name4"
        Me.Name4.Size = New System.Drawing.Size(369, 31)
        Me.Name4.TabIndex = 2268
        Me.Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Name4.Visible = False
        '
        'ScanType4
        '
        Me.ScanType4.AutoEllipsis = True
        Me.ScanType4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ScanType4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScanType4.ForeColor = System.Drawing.Color.White
        Me.ScanType4.Location = New System.Drawing.Point(21, 222)
        Me.ScanType4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ScanType4.Name = "ScanType4"
        Me.ScanType4.Size = New System.Drawing.Size(150, 31)
        Me.ScanType4.TabIndex = 2267
        Me.ScanType4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ScanType4.Visible = False
        '
        'StarSystem3
        '
        Me.StarSystem3.AutoEllipsis = True
        Me.StarSystem3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.StarSystem3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StarSystem3.ForeColor = System.Drawing.Color.White
        Me.StarSystem3.Location = New System.Drawing.Point(183, 182)
        Me.StarSystem3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.StarSystem3.Name = "StarSystem3"
        Me.StarSystem3.Size = New System.Drawing.Size(198, 31)
        Me.StarSystem3.TabIndex = 2266
        Me.StarSystem3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StarSystem3.Visible = False
        '
        'Land3
        '
        Me.Land3.AutoEllipsis = True
        Me.Land3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Land3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Land3.ForeColor = System.Drawing.Color.White
        Me.Land3.Location = New System.Drawing.Point(1143, 182)
        Me.Land3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Land3.Name = "Land3"
        Me.Land3.Size = New System.Drawing.Size(159, 31)
        Me.Land3.TabIndex = 2265
        Me.Land3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Land3.Visible = False
        '
        'Class3
        '
        Me.Class3.AutoEllipsis = True
        Me.Class3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Class3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Class3.ForeColor = System.Drawing.Color.White
        Me.Class3.Location = New System.Drawing.Point(915, 182)
        Me.Class3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Class3.Name = "Class3"
        Me.Class3.Size = New System.Drawing.Size(216, 31)
        Me.Class3.TabIndex = 2264
        Me.Class3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Class3.Visible = False
        '
        'Type3
        '
        Me.Type3.AutoEllipsis = True
        Me.Type3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Type3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Type3.ForeColor = System.Drawing.Color.White
        Me.Type3.Location = New System.Drawing.Point(393, 182)
        Me.Type3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Type3.Name = "Type3"
        Me.Type3.Size = New System.Drawing.Size(129, 31)
        Me.Type3.TabIndex = 2263
        Me.Type3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Type3.Visible = False
        '
        'Time3
        '
        Me.Time3.AutoEllipsis = True
        Me.Time3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Time3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time3.ForeColor = System.Drawing.Color.White
        Me.Time3.Location = New System.Drawing.Point(1314, 182)
        Me.Time3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Time3.Name = "Time3"
        Me.Time3.Size = New System.Drawing.Size(120, 31)
        Me.Time3.TabIndex = 2262
        Me.Time3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Time3.Visible = False
        '
        'Name3
        '
        Me.Name3.AutoEllipsis = True
        Me.Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name3.ForeColor = System.Drawing.Color.White
        Me.Name3.Location = New System.Drawing.Point(534, 182)
        Me.Name3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Name3.Name = "Name3"
        Me.Name3.Size = New System.Drawing.Size(369, 31)
        Me.Name3.TabIndex = 2261
        Me.Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Name3.Visible = False
        '
        'ScanType3
        '
        Me.ScanType3.AutoEllipsis = True
        Me.ScanType3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ScanType3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScanType3.ForeColor = System.Drawing.Color.White
        Me.ScanType3.Location = New System.Drawing.Point(21, 182)
        Me.ScanType3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ScanType3.Name = "ScanType3"
        Me.ScanType3.Size = New System.Drawing.Size(150, 31)
        Me.ScanType3.TabIndex = 2260
        Me.ScanType3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ScanType3.Visible = False
        '
        'StarSystem5
        '
        Me.StarSystem5.AutoEllipsis = True
        Me.StarSystem5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.StarSystem5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StarSystem5.ForeColor = System.Drawing.Color.White
        Me.StarSystem5.Location = New System.Drawing.Point(183, 262)
        Me.StarSystem5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.StarSystem5.Name = "StarSystem5"
        Me.StarSystem5.Size = New System.Drawing.Size(198, 31)
        Me.StarSystem5.TabIndex = 2280
        Me.StarSystem5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StarSystem5.Visible = False
        '
        'Land5
        '
        Me.Land5.AutoEllipsis = True
        Me.Land5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Land5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Land5.ForeColor = System.Drawing.Color.White
        Me.Land5.Location = New System.Drawing.Point(1143, 262)
        Me.Land5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Land5.Name = "Land5"
        Me.Land5.Size = New System.Drawing.Size(159, 31)
        Me.Land5.TabIndex = 2279
        Me.Land5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Land5.Visible = False
        '
        'Class5
        '
        Me.Class5.AutoEllipsis = True
        Me.Class5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Class5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Class5.ForeColor = System.Drawing.Color.White
        Me.Class5.Location = New System.Drawing.Point(915, 262)
        Me.Class5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Class5.Name = "Class5"
        Me.Class5.Size = New System.Drawing.Size(216, 31)
        Me.Class5.TabIndex = 2278
        Me.Class5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Class5.Visible = False
        '
        'Type5
        '
        Me.Type5.AutoEllipsis = True
        Me.Type5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Type5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Type5.ForeColor = System.Drawing.Color.White
        Me.Type5.Location = New System.Drawing.Point(393, 262)
        Me.Type5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Type5.Name = "Type5"
        Me.Type5.Size = New System.Drawing.Size(129, 31)
        Me.Type5.TabIndex = 2277
        Me.Type5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Type5.Visible = False
        '
        'Time5
        '
        Me.Time5.AutoEllipsis = True
        Me.Time5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Time5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time5.ForeColor = System.Drawing.Color.White
        Me.Time5.Location = New System.Drawing.Point(1314, 262)
        Me.Time5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Time5.Name = "Time5"
        Me.Time5.Size = New System.Drawing.Size(120, 31)
        Me.Time5.TabIndex = 2276
        Me.Time5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Time5.Visible = False
        '
        'Name5
        '
        Me.Name5.AutoEllipsis = True
        Me.Name5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name5.ForeColor = System.Drawing.Color.White
        Me.Name5.Location = New System.Drawing.Point(534, 262)
        Me.Name5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Name5.Name = "Name5"
        Me.Name5.Size = New System.Drawing.Size(369, 31)
        Me.Name5.TabIndex = 2275
        Me.Name5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Name5.Visible = False
        '
        'ScanType5
        '
        Me.ScanType5.AutoEllipsis = True
        Me.ScanType5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ScanType5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScanType5.ForeColor = System.Drawing.Color.White
        Me.ScanType5.Location = New System.Drawing.Point(21, 262)
        Me.ScanType5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ScanType5.Name = "ScanType5"
        Me.ScanType5.Size = New System.Drawing.Size(150, 31)
        Me.ScanType5.TabIndex = 2274
        Me.ScanType5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ScanType5.Visible = False
        '
        'Back1
        '
        Me.Back1.AutoEllipsis = True
        Me.Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Back1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back1.ForeColor = System.Drawing.Color.White
        Me.Back1.Location = New System.Drawing.Point(21, 102)
        Me.Back1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back1.Name = "Back1"
        Me.Back1.Size = New System.Drawing.Size(1419, 31)
        Me.Back1.TabIndex = 2281
        Me.Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Back1.Visible = False
        '
        'Back2
        '
        Me.Back2.AutoEllipsis = True
        Me.Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Back2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back2.ForeColor = System.Drawing.Color.White
        Me.Back2.Location = New System.Drawing.Point(21, 142)
        Me.Back2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back2.Name = "Back2"
        Me.Back2.Size = New System.Drawing.Size(1419, 31)
        Me.Back2.TabIndex = 2282
        Me.Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Back2.Visible = False
        '
        'Back3
        '
        Me.Back3.AutoEllipsis = True
        Me.Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Back3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back3.ForeColor = System.Drawing.Color.White
        Me.Back3.Location = New System.Drawing.Point(21, 182)
        Me.Back3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back3.Name = "Back3"
        Me.Back3.Size = New System.Drawing.Size(1419, 31)
        Me.Back3.TabIndex = 2283
        Me.Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Back3.Visible = False
        '
        'Back4
        '
        Me.Back4.AutoEllipsis = True
        Me.Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Back4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back4.ForeColor = System.Drawing.Color.White
        Me.Back4.Location = New System.Drawing.Point(21, 222)
        Me.Back4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back4.Name = "Back4"
        Me.Back4.Size = New System.Drawing.Size(1419, 31)
        Me.Back4.TabIndex = 2284
        Me.Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Back4.Visible = False
        '
        'Back5
        '
        Me.Back5.AutoEllipsis = True
        Me.Back5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Back5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back5.ForeColor = System.Drawing.Color.White
        Me.Back5.Location = New System.Drawing.Point(21, 262)
        Me.Back5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back5.Name = "Back5"
        Me.Back5.Size = New System.Drawing.Size(1419, 31)
        Me.Back5.TabIndex = 2285
        Me.Back5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Back5.Visible = False
        '
        'SB_Objects
        '
        Me.SB_Objects.LargeChange = 1
        Me.SB_Objects.Location = New System.Drawing.Point(1449, 102)
        Me.SB_Objects.Name = "SB_Objects"
        Me.SB_Objects.Size = New System.Drawing.Size(14, 191)
        Me.SB_Objects.TabIndex = 2286
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label96.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(18, 369)
        Me.Label96.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(1452, 5)
        Me.Label96.TabIndex = 2288
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_ObjectDetails
        '
        Me.TXT_ObjectDetails.BackColor = System.Drawing.Color.Black
        Me.TXT_ObjectDetails.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_ObjectDetails.ForeColor = System.Drawing.Color.White
        Me.TXT_ObjectDetails.Location = New System.Drawing.Point(18, 320)
        Me.TXT_ObjectDetails.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ObjectDetails.Name = "TXT_ObjectDetails"
        Me.TXT_ObjectDetails.Size = New System.Drawing.Size(1454, 52)
        Me.TXT_ObjectDetails.TabIndex = 2287
        Me.TXT_ObjectDetails.Text = "NAME CHARACTERISTICS"
        Me.TXT_ObjectDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PIC_Object
        '
        Me.PIC_Object.BackColor = System.Drawing.Color.Black
        Me.PIC_Object.Location = New System.Drawing.Point(18, 392)
        Me.PIC_Object.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Object.Name = "PIC_Object"
        Me.PIC_Object.Size = New System.Drawing.Size(384, 394)
        Me.PIC_Object.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Object.TabIndex = 2289
        Me.PIC_Object.TabStop = False
        '
        'Carto_BG
        '
        Me.Carto_BG.BackColor = System.Drawing.Color.Black
        Me.Carto_BG.ForeColor = System.Drawing.Color.Black
        Me.Carto_BG.Location = New System.Drawing.Point(0, 31)
        Me.Carto_BG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Carto_BG.Name = "Carto_BG"
        Me.Carto_BG.Size = New System.Drawing.Size(1491, 872)
        Me.Carto_BG.TabIndex = 1299
        '
        'TXT_ImageMissing
        '
        Me.TXT_ImageMissing.BackColor = System.Drawing.Color.Black
        Me.TXT_ImageMissing.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_ImageMissing.ForeColor = System.Drawing.Color.DarkRed
        Me.TXT_ImageMissing.Location = New System.Drawing.Point(18, 791)
        Me.TXT_ImageMissing.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ImageMissing.Name = "TXT_ImageMissing"
        Me.TXT_ImageMissing.Size = New System.Drawing.Size(384, 25)
        Me.TXT_ImageMissing.TabIndex = 2290
        Me.TXT_ImageMissing.Text = "IMAGE DATA MISSING"
        Me.TXT_ImageMissing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ImageData
        '
        Me.BTN_ImageData.BackColor = System.Drawing.Color.Black
        Me.BTN_ImageData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ImageData.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_ImageData.ForeColor = System.Drawing.Color.White
        Me.BTN_ImageData.Location = New System.Drawing.Point(18, 832)
        Me.BTN_ImageData.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_ImageData.Name = "BTN_ImageData"
        Me.BTN_ImageData.Size = New System.Drawing.Size(383, 30)
        Me.BTN_ImageData.TabIndex = 2291
        Me.BTN_ImageData.Text = "TAKE PICTURE"
        Me.BTN_ImageData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.AutoEllipsis = True
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(21, 877)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(1450, 3)
        Me.Label45.TabIndex = 2292
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_BodyData
        '
        Me.Panel_BodyData.BackColor = System.Drawing.Color.Black
        Me.Panel_BodyData.Controls.Add(Me.Element26)
        Me.Panel_BodyData.Controls.Add(Me.Element25)
        Me.Panel_BodyData.Controls.Add(Me.Element24)
        Me.Panel_BodyData.Controls.Add(Me.Element23)
        Me.Panel_BodyData.Controls.Add(Me.Element22)
        Me.Panel_BodyData.Controls.Add(Me.Element21)
        Me.Panel_BodyData.Controls.Add(Me.Element20)
        Me.Panel_BodyData.Controls.Add(Me.Element19)
        Me.Panel_BodyData.Controls.Add(Me.Element18)
        Me.Panel_BodyData.Controls.Add(Me.Element17)
        Me.Panel_BodyData.Controls.Add(Me.Element16)
        Me.Panel_BodyData.Controls.Add(Me.Element15)
        Me.Panel_BodyData.Controls.Add(Me.Element14)
        Me.Panel_BodyData.Controls.Add(Me.Element13)
        Me.Panel_BodyData.Controls.Add(Me.Element12)
        Me.Panel_BodyData.Controls.Add(Me.Element11)
        Me.Panel_BodyData.Controls.Add(Me.Element10)
        Me.Panel_BodyData.Controls.Add(Me.Element9)
        Me.Panel_BodyData.Controls.Add(Me.Element8)
        Me.Panel_BodyData.Controls.Add(Me.Element7)
        Me.Panel_BodyData.Controls.Add(Me.Element6)
        Me.Panel_BodyData.Controls.Add(Me.Element5)
        Me.Panel_BodyData.Controls.Add(Me.Element4)
        Me.Panel_BodyData.Controls.Add(Me.Element3)
        Me.Panel_BodyData.Controls.Add(Me.Element2)
        Me.Panel_BodyData.Controls.Add(Me.Element1)
        Me.Panel_BodyData.Controls.Add(Me.Element0)
        Me.Panel_BodyData.Controls.Add(Me.TXT_Composition)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyRingData)
        Me.Panel_BodyData.Controls.Add(Me.TXT_Atmosphere)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyComposition)
        Me.Panel_BodyData.Controls.Add(Me.TB_BodyRings)
        Me.Panel_BodyData.Controls.Add(Me.TB_Atmos)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyClass)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyTemp)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyMass)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyRadius)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyLandable)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyOrbit)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyRotation)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyDistanceLS)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyGravity)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyVolcanism)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyClass)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyTidal)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyDistancsLS)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyPressure)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyTemp)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyMass)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyTerraform)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyVolcanism)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyRadius)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyTidal)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyLandable)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyPressure)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyOrbit)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyRotation)
        Me.Panel_BodyData.Controls.Add(Me.Value_BodyGravity)
        Me.Panel_BodyData.Controls.Add(Me.TXT_BodyTerraform)
        Me.Panel_BodyData.Location = New System.Drawing.Point(426, 380)
        Me.Panel_BodyData.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_BodyData.Name = "Panel_BodyData"
        Me.Panel_BodyData.Size = New System.Drawing.Size(1046, 489)
        Me.Panel_BodyData.TabIndex = 2293
        '
        'Element26
        '
        Me.Element26.BackColor = System.Drawing.Color.Black
        Me.Element26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element26.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element26.ForeColor = System.Drawing.Color.White
        Me.Element26.Location = New System.Drawing.Point(975, 448)
        Me.Element26.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element26.Name = "Element26"
        Me.Element26.Size = New System.Drawing.Size(14, 30)
        Me.Element26.TabIndex = 2323
        Me.Element26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element25
        '
        Me.Element25.BackColor = System.Drawing.Color.Black
        Me.Element25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element25.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element25.ForeColor = System.Drawing.Color.White
        Me.Element25.Location = New System.Drawing.Point(960, 448)
        Me.Element25.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element25.Name = "Element25"
        Me.Element25.Size = New System.Drawing.Size(14, 30)
        Me.Element25.TabIndex = 2322
        Me.Element25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element24
        '
        Me.Element24.BackColor = System.Drawing.Color.Black
        Me.Element24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element24.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element24.ForeColor = System.Drawing.Color.White
        Me.Element24.Location = New System.Drawing.Point(945, 448)
        Me.Element24.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element24.Name = "Element24"
        Me.Element24.Size = New System.Drawing.Size(14, 30)
        Me.Element24.TabIndex = 2321
        Me.Element24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element23
        '
        Me.Element23.BackColor = System.Drawing.Color.Black
        Me.Element23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element23.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element23.ForeColor = System.Drawing.Color.White
        Me.Element23.Location = New System.Drawing.Point(930, 448)
        Me.Element23.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element23.Name = "Element23"
        Me.Element23.Size = New System.Drawing.Size(14, 30)
        Me.Element23.TabIndex = 2320
        Me.Element23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element22
        '
        Me.Element22.BackColor = System.Drawing.Color.Black
        Me.Element22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element22.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element22.ForeColor = System.Drawing.Color.White
        Me.Element22.Location = New System.Drawing.Point(915, 448)
        Me.Element22.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element22.Name = "Element22"
        Me.Element22.Size = New System.Drawing.Size(14, 30)
        Me.Element22.TabIndex = 2319
        Me.Element22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element21
        '
        Me.Element21.BackColor = System.Drawing.Color.Black
        Me.Element21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element21.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element21.ForeColor = System.Drawing.Color.White
        Me.Element21.Location = New System.Drawing.Point(900, 448)
        Me.Element21.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element21.Name = "Element21"
        Me.Element21.Size = New System.Drawing.Size(14, 30)
        Me.Element21.TabIndex = 2318
        Me.Element21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element20
        '
        Me.Element20.BackColor = System.Drawing.Color.Black
        Me.Element20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element20.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element20.ForeColor = System.Drawing.Color.White
        Me.Element20.Location = New System.Drawing.Point(885, 448)
        Me.Element20.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element20.Name = "Element20"
        Me.Element20.Size = New System.Drawing.Size(14, 30)
        Me.Element20.TabIndex = 2317
        Me.Element20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element19
        '
        Me.Element19.BackColor = System.Drawing.Color.Black
        Me.Element19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element19.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element19.ForeColor = System.Drawing.Color.White
        Me.Element19.Location = New System.Drawing.Point(870, 448)
        Me.Element19.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element19.Name = "Element19"
        Me.Element19.Size = New System.Drawing.Size(14, 30)
        Me.Element19.TabIndex = 2316
        Me.Element19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element18
        '
        Me.Element18.BackColor = System.Drawing.Color.Black
        Me.Element18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element18.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element18.ForeColor = System.Drawing.Color.White
        Me.Element18.Location = New System.Drawing.Point(855, 448)
        Me.Element18.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element18.Name = "Element18"
        Me.Element18.Size = New System.Drawing.Size(14, 30)
        Me.Element18.TabIndex = 2315
        Me.Element18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element17
        '
        Me.Element17.BackColor = System.Drawing.Color.Black
        Me.Element17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element17.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element17.ForeColor = System.Drawing.Color.White
        Me.Element17.Location = New System.Drawing.Point(840, 448)
        Me.Element17.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element17.Name = "Element17"
        Me.Element17.Size = New System.Drawing.Size(14, 30)
        Me.Element17.TabIndex = 2314
        Me.Element17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element16
        '
        Me.Element16.BackColor = System.Drawing.Color.Black
        Me.Element16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element16.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element16.ForeColor = System.Drawing.Color.White
        Me.Element16.Location = New System.Drawing.Point(825, 448)
        Me.Element16.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element16.Name = "Element16"
        Me.Element16.Size = New System.Drawing.Size(14, 30)
        Me.Element16.TabIndex = 2313
        Me.Element16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element15
        '
        Me.Element15.BackColor = System.Drawing.Color.Black
        Me.Element15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element15.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element15.ForeColor = System.Drawing.Color.White
        Me.Element15.Location = New System.Drawing.Point(810, 448)
        Me.Element15.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element15.Name = "Element15"
        Me.Element15.Size = New System.Drawing.Size(14, 30)
        Me.Element15.TabIndex = 2312
        Me.Element15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element14
        '
        Me.Element14.BackColor = System.Drawing.Color.Black
        Me.Element14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element14.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element14.ForeColor = System.Drawing.Color.White
        Me.Element14.Location = New System.Drawing.Point(795, 448)
        Me.Element14.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element14.Name = "Element14"
        Me.Element14.Size = New System.Drawing.Size(14, 30)
        Me.Element14.TabIndex = 2311
        Me.Element14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element13
        '
        Me.Element13.BackColor = System.Drawing.Color.Black
        Me.Element13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element13.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element13.ForeColor = System.Drawing.Color.White
        Me.Element13.Location = New System.Drawing.Point(780, 448)
        Me.Element13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element13.Name = "Element13"
        Me.Element13.Size = New System.Drawing.Size(14, 30)
        Me.Element13.TabIndex = 2310
        Me.Element13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element12
        '
        Me.Element12.BackColor = System.Drawing.Color.Black
        Me.Element12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element12.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element12.ForeColor = System.Drawing.Color.White
        Me.Element12.Location = New System.Drawing.Point(765, 448)
        Me.Element12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element12.Name = "Element12"
        Me.Element12.Size = New System.Drawing.Size(14, 30)
        Me.Element12.TabIndex = 2309
        Me.Element12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element11
        '
        Me.Element11.BackColor = System.Drawing.Color.Black
        Me.Element11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element11.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element11.ForeColor = System.Drawing.Color.White
        Me.Element11.Location = New System.Drawing.Point(750, 448)
        Me.Element11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element11.Name = "Element11"
        Me.Element11.Size = New System.Drawing.Size(14, 30)
        Me.Element11.TabIndex = 2308
        Me.Element11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element10
        '
        Me.Element10.BackColor = System.Drawing.Color.Black
        Me.Element10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element10.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element10.ForeColor = System.Drawing.Color.White
        Me.Element10.Location = New System.Drawing.Point(735, 448)
        Me.Element10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element10.Name = "Element10"
        Me.Element10.Size = New System.Drawing.Size(14, 30)
        Me.Element10.TabIndex = 2307
        Me.Element10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element9
        '
        Me.Element9.BackColor = System.Drawing.Color.Black
        Me.Element9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element9.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element9.ForeColor = System.Drawing.Color.White
        Me.Element9.Location = New System.Drawing.Point(720, 448)
        Me.Element9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element9.Name = "Element9"
        Me.Element9.Size = New System.Drawing.Size(14, 30)
        Me.Element9.TabIndex = 2306
        Me.Element9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element8
        '
        Me.Element8.BackColor = System.Drawing.Color.Black
        Me.Element8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element8.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element8.ForeColor = System.Drawing.Color.White
        Me.Element8.Location = New System.Drawing.Point(705, 448)
        Me.Element8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element8.Name = "Element8"
        Me.Element8.Size = New System.Drawing.Size(14, 30)
        Me.Element8.TabIndex = 2305
        Me.Element8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element7
        '
        Me.Element7.BackColor = System.Drawing.Color.Black
        Me.Element7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element7.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element7.ForeColor = System.Drawing.Color.White
        Me.Element7.Location = New System.Drawing.Point(690, 448)
        Me.Element7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element7.Name = "Element7"
        Me.Element7.Size = New System.Drawing.Size(14, 30)
        Me.Element7.TabIndex = 2304
        Me.Element7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element6
        '
        Me.Element6.BackColor = System.Drawing.Color.Black
        Me.Element6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element6.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element6.ForeColor = System.Drawing.Color.White
        Me.Element6.Location = New System.Drawing.Point(675, 448)
        Me.Element6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element6.Name = "Element6"
        Me.Element6.Size = New System.Drawing.Size(14, 30)
        Me.Element6.TabIndex = 2303
        Me.Element6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element5
        '
        Me.Element5.BackColor = System.Drawing.Color.Black
        Me.Element5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element5.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element5.ForeColor = System.Drawing.Color.White
        Me.Element5.Location = New System.Drawing.Point(660, 448)
        Me.Element5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element5.Name = "Element5"
        Me.Element5.Size = New System.Drawing.Size(14, 30)
        Me.Element5.TabIndex = 2302
        Me.Element5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element4
        '
        Me.Element4.BackColor = System.Drawing.Color.Black
        Me.Element4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element4.ForeColor = System.Drawing.Color.White
        Me.Element4.Location = New System.Drawing.Point(645, 448)
        Me.Element4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element4.Name = "Element4"
        Me.Element4.Size = New System.Drawing.Size(14, 30)
        Me.Element4.TabIndex = 2301
        Me.Element4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element3
        '
        Me.Element3.BackColor = System.Drawing.Color.Black
        Me.Element3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element3.ForeColor = System.Drawing.Color.White
        Me.Element3.Location = New System.Drawing.Point(630, 448)
        Me.Element3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element3.Name = "Element3"
        Me.Element3.Size = New System.Drawing.Size(14, 30)
        Me.Element3.TabIndex = 2300
        Me.Element3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element2
        '
        Me.Element2.BackColor = System.Drawing.Color.Black
        Me.Element2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element2.ForeColor = System.Drawing.Color.White
        Me.Element2.Location = New System.Drawing.Point(615, 448)
        Me.Element2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element2.Name = "Element2"
        Me.Element2.Size = New System.Drawing.Size(14, 30)
        Me.Element2.TabIndex = 2299
        Me.Element2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element1
        '
        Me.Element1.BackColor = System.Drawing.Color.Black
        Me.Element1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Element1.ForeColor = System.Drawing.Color.White
        Me.Element1.Location = New System.Drawing.Point(600, 448)
        Me.Element1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element1.Name = "Element1"
        Me.Element1.Size = New System.Drawing.Size(14, 30)
        Me.Element1.TabIndex = 2298
        Me.Element1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Element0
        '
        Me.Element0.BackColor = System.Drawing.Color.Black
        Me.Element0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Element0.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Element0.ForeColor = System.Drawing.Color.White
        Me.Element0.Location = New System.Drawing.Point(600, 448)
        Me.Element0.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Element0.Name = "Element0"
        Me.Element0.Size = New System.Drawing.Size(438, 30)
        Me.Element0.TabIndex = 2295
        Me.Element0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Composition
        '
        Me.TXT_Composition.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Composition.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Composition.ForeColor = System.Drawing.Color.Black
        Me.TXT_Composition.Location = New System.Drawing.Point(600, 302)
        Me.TXT_Composition.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Composition.Name = "TXT_Composition"
        Me.TXT_Composition.Size = New System.Drawing.Size(440, 31)
        Me.TXT_Composition.TabIndex = 1754
        Me.TXT_Composition.Text = "COMPOSITION"
        Me.TXT_Composition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_BodyRingData
        '
        Me.TXT_BodyRingData.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyRingData.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyRingData.ForeColor = System.Drawing.Color.Black
        Me.TXT_BodyRingData.Location = New System.Drawing.Point(600, 154)
        Me.TXT_BodyRingData.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyRingData.Name = "TXT_BodyRingData"
        Me.TXT_BodyRingData.Size = New System.Drawing.Size(440, 31)
        Me.TXT_BodyRingData.TabIndex = 1753
        Me.TXT_BodyRingData.Text = "RING DATA"
        Me.TXT_BodyRingData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Atmosphere
        '
        Me.TXT_Atmosphere.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Atmosphere.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Atmosphere.ForeColor = System.Drawing.Color.Black
        Me.TXT_Atmosphere.Location = New System.Drawing.Point(600, 6)
        Me.TXT_Atmosphere.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Atmosphere.Name = "TXT_Atmosphere"
        Me.TXT_Atmosphere.Size = New System.Drawing.Size(440, 31)
        Me.TXT_Atmosphere.TabIndex = 1752
        Me.TXT_Atmosphere.Text = "ATMOSPHERE"
        Me.TXT_Atmosphere.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_BodyComposition
        '
        Me.Value_BodyComposition.BackColor = System.Drawing.Color.Black
        Me.Value_BodyComposition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_BodyComposition.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyComposition.ForeColor = System.Drawing.Color.White
        Me.Value_BodyComposition.Location = New System.Drawing.Point(600, 332)
        Me.Value_BodyComposition.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Value_BodyComposition.Multiline = True
        Me.Value_BodyComposition.Name = "Value_BodyComposition"
        Me.Value_BodyComposition.ReadOnly = True
        Me.Value_BodyComposition.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Value_BodyComposition.Size = New System.Drawing.Size(438, 110)
        Me.Value_BodyComposition.TabIndex = 1684
        Me.Value_BodyComposition.TabStop = False
        '
        'TB_BodyRings
        '
        Me.TB_BodyRings.BackColor = System.Drawing.Color.Black
        Me.TB_BodyRings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_BodyRings.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_BodyRings.ForeColor = System.Drawing.Color.White
        Me.TB_BodyRings.Location = New System.Drawing.Point(600, 185)
        Me.TB_BodyRings.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TB_BodyRings.Multiline = True
        Me.TB_BodyRings.Name = "TB_BodyRings"
        Me.TB_BodyRings.ReadOnly = True
        Me.TB_BodyRings.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_BodyRings.Size = New System.Drawing.Size(438, 110)
        Me.TB_BodyRings.TabIndex = 1749
        Me.TB_BodyRings.TabStop = False
        '
        'TB_Atmos
        '
        Me.TB_Atmos.BackColor = System.Drawing.Color.Black
        Me.TB_Atmos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Atmos.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Atmos.ForeColor = System.Drawing.Color.White
        Me.TB_Atmos.Location = New System.Drawing.Point(600, 37)
        Me.TB_Atmos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TB_Atmos.Multiline = True
        Me.TB_Atmos.Name = "TB_Atmos"
        Me.TB_Atmos.ReadOnly = True
        Me.TB_Atmos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_Atmos.Size = New System.Drawing.Size(438, 110)
        Me.TB_Atmos.TabIndex = 1751
        Me.TB_Atmos.TabStop = False
        '
        'TXT_BodyClass
        '
        Me.TXT_BodyClass.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyClass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyClass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyClass.Location = New System.Drawing.Point(6, 6)
        Me.TXT_BodyClass.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyClass.Name = "TXT_BodyClass"
        Me.TXT_BodyClass.Size = New System.Drawing.Size(270, 31)
        Me.TXT_BodyClass.TabIndex = 1499
        Me.TXT_BodyClass.Text = "PLANET CLASS"
        Me.TXT_BodyClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BodyTemp
        '
        Me.TXT_BodyTemp.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyTemp.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyTemp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyTemp.Location = New System.Drawing.Point(6, 228)
        Me.TXT_BodyTemp.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyTemp.Name = "TXT_BodyTemp"
        Me.TXT_BodyTemp.Size = New System.Drawing.Size(270, 31)
        Me.TXT_BodyTemp.TabIndex = 1500
        Me.TXT_BodyTemp.Text = "SURFACE TEMPERATURE"
        Me.TXT_BodyTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BodyMass
        '
        Me.TXT_BodyMass.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyMass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyMass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyMass.Location = New System.Drawing.Point(6, 43)
        Me.TXT_BodyMass.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyMass.Name = "TXT_BodyMass"
        Me.TXT_BodyMass.Size = New System.Drawing.Size(270, 31)
        Me.TXT_BodyMass.TabIndex = 1501
        Me.TXT_BodyMass.Text = "PLANET MASS"
        Me.TXT_BodyMass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BodyRadius
        '
        Me.TXT_BodyRadius.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyRadius.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyRadius.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyRadius.Location = New System.Drawing.Point(6, 80)
        Me.TXT_BodyRadius.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyRadius.Name = "TXT_BodyRadius"
        Me.TXT_BodyRadius.Size = New System.Drawing.Size(270, 31)
        Me.TXT_BodyRadius.TabIndex = 1502
        Me.TXT_BodyRadius.Text = "PLANET RADIUS"
        Me.TXT_BodyRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BodyLandable
        '
        Me.TXT_BodyLandable.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyLandable.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyLandable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyLandable.Location = New System.Drawing.Point(6, 117)
        Me.TXT_BodyLandable.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyLandable.Name = "TXT_BodyLandable"
        Me.TXT_BodyLandable.Size = New System.Drawing.Size(270, 31)
        Me.TXT_BodyLandable.TabIndex = 1503
        Me.TXT_BodyLandable.Text = "LANDABLE"
        Me.TXT_BodyLandable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BodyOrbit
        '
        Me.TXT_BodyOrbit.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyOrbit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyOrbit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyOrbit.Location = New System.Drawing.Point(6, 154)
        Me.TXT_BodyOrbit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyOrbit.Name = "TXT_BodyOrbit"
        Me.TXT_BodyOrbit.Size = New System.Drawing.Size(270, 31)
        Me.TXT_BodyOrbit.TabIndex = 1504
        Me.TXT_BodyOrbit.Text = "ORBIT PERIOD"
        Me.TXT_BodyOrbit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BodyRotation
        '
        Me.TXT_BodyRotation.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyRotation.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyRotation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyRotation.Location = New System.Drawing.Point(6, 191)
        Me.TXT_BodyRotation.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyRotation.Name = "TXT_BodyRotation"
        Me.TXT_BodyRotation.Size = New System.Drawing.Size(270, 31)
        Me.TXT_BodyRotation.TabIndex = 1505
        Me.TXT_BodyRotation.Text = "ROTATION PERIOD"
        Me.TXT_BodyRotation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BodyDistanceLS
        '
        Me.Value_BodyDistanceLS.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BodyDistanceLS.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyDistanceLS.ForeColor = System.Drawing.Color.White
        Me.Value_BodyDistanceLS.Location = New System.Drawing.Point(288, 302)
        Me.Value_BodyDistanceLS.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BodyDistanceLS.Name = "Value_BodyDistanceLS"
        Me.Value_BodyDistanceLS.Size = New System.Drawing.Size(300, 31)
        Me.Value_BodyDistanceLS.TabIndex = 1682
        Me.Value_BodyDistanceLS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BodyGravity
        '
        Me.TXT_BodyGravity.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyGravity.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyGravity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyGravity.Location = New System.Drawing.Point(6, 265)
        Me.TXT_BodyGravity.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyGravity.Name = "TXT_BodyGravity"
        Me.TXT_BodyGravity.Size = New System.Drawing.Size(270, 31)
        Me.TXT_BodyGravity.TabIndex = 1506
        Me.TXT_BodyGravity.Text = "GRAVITY"
        Me.TXT_BodyGravity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BodyVolcanism
        '
        Me.Value_BodyVolcanism.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BodyVolcanism.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyVolcanism.ForeColor = System.Drawing.Color.White
        Me.Value_BodyVolcanism.Location = New System.Drawing.Point(288, 449)
        Me.Value_BodyVolcanism.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BodyVolcanism.Name = "Value_BodyVolcanism"
        Me.Value_BodyVolcanism.Size = New System.Drawing.Size(300, 31)
        Me.Value_BodyVolcanism.TabIndex = 1668
        Me.Value_BodyVolcanism.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BodyClass
        '
        Me.Value_BodyClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BodyClass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyClass.ForeColor = System.Drawing.Color.White
        Me.Value_BodyClass.Location = New System.Drawing.Point(288, 6)
        Me.Value_BodyClass.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BodyClass.Name = "Value_BodyClass"
        Me.Value_BodyClass.Size = New System.Drawing.Size(300, 31)
        Me.Value_BodyClass.TabIndex = 1514
        Me.Value_BodyClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BodyTidal
        '
        Me.Value_BodyTidal.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BodyTidal.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyTidal.ForeColor = System.Drawing.Color.White
        Me.Value_BodyTidal.Location = New System.Drawing.Point(288, 412)
        Me.Value_BodyTidal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BodyTidal.Name = "Value_BodyTidal"
        Me.Value_BodyTidal.Size = New System.Drawing.Size(300, 31)
        Me.Value_BodyTidal.TabIndex = 1667
        Me.Value_BodyTidal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BodyDistancsLS
        '
        Me.TXT_BodyDistancsLS.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyDistancsLS.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyDistancsLS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyDistancsLS.Location = New System.Drawing.Point(6, 302)
        Me.TXT_BodyDistancsLS.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyDistancsLS.Name = "TXT_BodyDistancsLS"
        Me.TXT_BodyDistancsLS.Size = New System.Drawing.Size(270, 31)
        Me.TXT_BodyDistancsLS.TabIndex = 1680
        Me.TXT_BodyDistancsLS.Text = "DISTANCE ENTRY"
        Me.TXT_BodyDistancsLS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BodyPressure
        '
        Me.Value_BodyPressure.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BodyPressure.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyPressure.ForeColor = System.Drawing.Color.White
        Me.Value_BodyPressure.Location = New System.Drawing.Point(288, 375)
        Me.Value_BodyPressure.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BodyPressure.Name = "Value_BodyPressure"
        Me.Value_BodyPressure.Size = New System.Drawing.Size(300, 31)
        Me.Value_BodyPressure.TabIndex = 1666
        Me.Value_BodyPressure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BodyTemp
        '
        Me.Value_BodyTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BodyTemp.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyTemp.ForeColor = System.Drawing.Color.White
        Me.Value_BodyTemp.Location = New System.Drawing.Point(288, 228)
        Me.Value_BodyTemp.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BodyTemp.Name = "Value_BodyTemp"
        Me.Value_BodyTemp.Size = New System.Drawing.Size(300, 31)
        Me.Value_BodyTemp.TabIndex = 1515
        Me.Value_BodyTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BodyMass
        '
        Me.Value_BodyMass.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BodyMass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyMass.ForeColor = System.Drawing.Color.White
        Me.Value_BodyMass.Location = New System.Drawing.Point(288, 43)
        Me.Value_BodyMass.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BodyMass.Name = "Value_BodyMass"
        Me.Value_BodyMass.Size = New System.Drawing.Size(300, 31)
        Me.Value_BodyMass.TabIndex = 1516
        Me.Value_BodyMass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BodyTerraform
        '
        Me.Value_BodyTerraform.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BodyTerraform.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyTerraform.ForeColor = System.Drawing.Color.White
        Me.Value_BodyTerraform.Location = New System.Drawing.Point(288, 338)
        Me.Value_BodyTerraform.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BodyTerraform.Name = "Value_BodyTerraform"
        Me.Value_BodyTerraform.Size = New System.Drawing.Size(300, 31)
        Me.Value_BodyTerraform.TabIndex = 1663
        Me.Value_BodyTerraform.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BodyVolcanism
        '
        Me.TXT_BodyVolcanism.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyVolcanism.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyVolcanism.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyVolcanism.Location = New System.Drawing.Point(6, 449)
        Me.TXT_BodyVolcanism.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyVolcanism.Name = "TXT_BodyVolcanism"
        Me.TXT_BodyVolcanism.Size = New System.Drawing.Size(270, 31)
        Me.TXT_BodyVolcanism.TabIndex = 1660
        Me.TXT_BodyVolcanism.Text = "VOLCANISM"
        Me.TXT_BodyVolcanism.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BodyRadius
        '
        Me.Value_BodyRadius.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BodyRadius.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyRadius.ForeColor = System.Drawing.Color.White
        Me.Value_BodyRadius.Location = New System.Drawing.Point(288, 80)
        Me.Value_BodyRadius.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BodyRadius.Name = "Value_BodyRadius"
        Me.Value_BodyRadius.Size = New System.Drawing.Size(300, 31)
        Me.Value_BodyRadius.TabIndex = 1517
        Me.Value_BodyRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BodyTidal
        '
        Me.TXT_BodyTidal.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyTidal.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyTidal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyTidal.Location = New System.Drawing.Point(6, 412)
        Me.TXT_BodyTidal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyTidal.Name = "TXT_BodyTidal"
        Me.TXT_BodyTidal.Size = New System.Drawing.Size(270, 31)
        Me.TXT_BodyTidal.TabIndex = 1659
        Me.TXT_BodyTidal.Text = "TIDAL LOCK"
        Me.TXT_BodyTidal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BodyLandable
        '
        Me.Value_BodyLandable.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BodyLandable.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyLandable.ForeColor = System.Drawing.Color.White
        Me.Value_BodyLandable.Location = New System.Drawing.Point(288, 117)
        Me.Value_BodyLandable.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BodyLandable.Name = "Value_BodyLandable"
        Me.Value_BodyLandable.Size = New System.Drawing.Size(300, 31)
        Me.Value_BodyLandable.TabIndex = 1518
        Me.Value_BodyLandable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BodyPressure
        '
        Me.TXT_BodyPressure.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyPressure.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyPressure.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyPressure.Location = New System.Drawing.Point(6, 375)
        Me.TXT_BodyPressure.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyPressure.Name = "TXT_BodyPressure"
        Me.TXT_BodyPressure.Size = New System.Drawing.Size(270, 31)
        Me.TXT_BodyPressure.TabIndex = 1658
        Me.TXT_BodyPressure.Text = "PRESSURE"
        Me.TXT_BodyPressure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BodyOrbit
        '
        Me.Value_BodyOrbit.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BodyOrbit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyOrbit.ForeColor = System.Drawing.Color.White
        Me.Value_BodyOrbit.Location = New System.Drawing.Point(288, 154)
        Me.Value_BodyOrbit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BodyOrbit.Name = "Value_BodyOrbit"
        Me.Value_BodyOrbit.Size = New System.Drawing.Size(300, 31)
        Me.Value_BodyOrbit.TabIndex = 1519
        Me.Value_BodyOrbit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BodyRotation
        '
        Me.Value_BodyRotation.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BodyRotation.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyRotation.ForeColor = System.Drawing.Color.White
        Me.Value_BodyRotation.Location = New System.Drawing.Point(288, 191)
        Me.Value_BodyRotation.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BodyRotation.Name = "Value_BodyRotation"
        Me.Value_BodyRotation.Size = New System.Drawing.Size(300, 31)
        Me.Value_BodyRotation.TabIndex = 1520
        Me.Value_BodyRotation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BodyGravity
        '
        Me.Value_BodyGravity.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BodyGravity.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BodyGravity.ForeColor = System.Drawing.Color.White
        Me.Value_BodyGravity.Location = New System.Drawing.Point(288, 265)
        Me.Value_BodyGravity.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BodyGravity.Name = "Value_BodyGravity"
        Me.Value_BodyGravity.Size = New System.Drawing.Size(300, 31)
        Me.Value_BodyGravity.TabIndex = 1521
        Me.Value_BodyGravity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BodyTerraform
        '
        Me.TXT_BodyTerraform.BackColor = System.Drawing.Color.Black
        Me.TXT_BodyTerraform.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BodyTerraform.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BodyTerraform.Location = New System.Drawing.Point(6, 338)
        Me.TXT_BodyTerraform.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BodyTerraform.Name = "TXT_BodyTerraform"
        Me.TXT_BodyTerraform.Size = New System.Drawing.Size(270, 31)
        Me.TXT_BodyTerraform.TabIndex = 1655
        Me.TXT_BodyTerraform.Text = "TERRAFORM STATE"
        Me.TXT_BodyTerraform.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_StarData
        '
        Me.Panel_StarData.BackColor = System.Drawing.Color.Black
        Me.Panel_StarData.Controls.Add(Me.Value_StarDistanceLS)
        Me.Panel_StarData.Controls.Add(Me.TXT_StarRingData)
        Me.Panel_StarData.Controls.Add(Me.Value_StarAge)
        Me.Panel_StarData.Controls.Add(Me.Value_StarRotation)
        Me.Panel_StarData.Controls.Add(Me.TXT_StarDistanceLS)
        Me.Panel_StarData.Controls.Add(Me.Value_StarOrbit)
        Me.Panel_StarData.Controls.Add(Me.Value_StarMag)
        Me.Panel_StarData.Controls.Add(Me.Value_StarRadius)
        Me.Panel_StarData.Controls.Add(Me.TB_StarRingdata)
        Me.Panel_StarData.Controls.Add(Me.Value_StarMass)
        Me.Panel_StarData.Controls.Add(Me.Value_StarTemp)
        Me.Panel_StarData.Controls.Add(Me.TXT_StarClass)
        Me.Panel_StarData.Controls.Add(Me.Value_StarClass)
        Me.Panel_StarData.Controls.Add(Me.TXT_StarTemp)
        Me.Panel_StarData.Controls.Add(Me.TXT_StarMass)
        Me.Panel_StarData.Controls.Add(Me.TXT_StarAge)
        Me.Panel_StarData.Controls.Add(Me.TXT_StarRadius)
        Me.Panel_StarData.Controls.Add(Me.TXT_StarRotation)
        Me.Panel_StarData.Controls.Add(Me.TXT_StarMag)
        Me.Panel_StarData.Controls.Add(Me.TXT_StarOrbit)
        Me.Panel_StarData.Location = New System.Drawing.Point(426, 380)
        Me.Panel_StarData.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_StarData.Name = "Panel_StarData"
        Me.Panel_StarData.Size = New System.Drawing.Size(1046, 489)
        Me.Panel_StarData.TabIndex = 2294
        '
        'Value_StarDistanceLS
        '
        Me.Value_StarDistanceLS.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarDistanceLS.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarDistanceLS.ForeColor = System.Drawing.Color.White
        Me.Value_StarDistanceLS.Location = New System.Drawing.Point(294, 302)
        Me.Value_StarDistanceLS.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarDistanceLS.Name = "Value_StarDistanceLS"
        Me.Value_StarDistanceLS.Size = New System.Drawing.Size(294, 31)
        Me.Value_StarDistanceLS.TabIndex = 1682
        Me.Value_StarDistanceLS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarRingData
        '
        Me.TXT_StarRingData.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarRingData.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarRingData.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarRingData.Location = New System.Drawing.Point(600, 6)
        Me.TXT_StarRingData.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_StarRingData.Name = "TXT_StarRingData"
        Me.TXT_StarRingData.Size = New System.Drawing.Size(440, 31)
        Me.TXT_StarRingData.TabIndex = 1753
        Me.TXT_StarRingData.Text = "RING DATA"
        Me.TXT_StarRingData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarAge
        '
        Me.Value_StarAge.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarAge.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarAge.ForeColor = System.Drawing.Color.White
        Me.Value_StarAge.Location = New System.Drawing.Point(294, 265)
        Me.Value_StarAge.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarAge.Name = "Value_StarAge"
        Me.Value_StarAge.Size = New System.Drawing.Size(294, 31)
        Me.Value_StarAge.TabIndex = 1521
        Me.Value_StarAge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_StarRotation
        '
        Me.Value_StarRotation.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarRotation.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarRotation.ForeColor = System.Drawing.Color.White
        Me.Value_StarRotation.Location = New System.Drawing.Point(294, 191)
        Me.Value_StarRotation.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarRotation.Name = "Value_StarRotation"
        Me.Value_StarRotation.Size = New System.Drawing.Size(294, 31)
        Me.Value_StarRotation.TabIndex = 1520
        Me.Value_StarRotation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarDistanceLS
        '
        Me.TXT_StarDistanceLS.BackColor = System.Drawing.Color.Black
        Me.TXT_StarDistanceLS.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarDistanceLS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarDistanceLS.Location = New System.Drawing.Point(6, 302)
        Me.TXT_StarDistanceLS.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_StarDistanceLS.Name = "TXT_StarDistanceLS"
        Me.TXT_StarDistanceLS.Size = New System.Drawing.Size(270, 31)
        Me.TXT_StarDistanceLS.TabIndex = 1680
        Me.TXT_StarDistanceLS.Text = "ARRIVAL POINT"
        Me.TXT_StarDistanceLS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_StarOrbit
        '
        Me.Value_StarOrbit.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarOrbit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarOrbit.ForeColor = System.Drawing.Color.White
        Me.Value_StarOrbit.Location = New System.Drawing.Point(294, 154)
        Me.Value_StarOrbit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarOrbit.Name = "Value_StarOrbit"
        Me.Value_StarOrbit.Size = New System.Drawing.Size(294, 31)
        Me.Value_StarOrbit.TabIndex = 1519
        Me.Value_StarOrbit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_StarMag
        '
        Me.Value_StarMag.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarMag.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarMag.ForeColor = System.Drawing.Color.White
        Me.Value_StarMag.Location = New System.Drawing.Point(294, 117)
        Me.Value_StarMag.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarMag.Name = "Value_StarMag"
        Me.Value_StarMag.Size = New System.Drawing.Size(294, 31)
        Me.Value_StarMag.TabIndex = 1518
        Me.Value_StarMag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_StarRadius
        '
        Me.Value_StarRadius.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarRadius.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarRadius.ForeColor = System.Drawing.Color.White
        Me.Value_StarRadius.Location = New System.Drawing.Point(294, 80)
        Me.Value_StarRadius.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarRadius.Name = "Value_StarRadius"
        Me.Value_StarRadius.Size = New System.Drawing.Size(294, 31)
        Me.Value_StarRadius.TabIndex = 1517
        Me.Value_StarRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_StarRingdata
        '
        Me.TB_StarRingdata.BackColor = System.Drawing.Color.Black
        Me.TB_StarRingdata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_StarRingdata.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_StarRingdata.ForeColor = System.Drawing.Color.White
        Me.TB_StarRingdata.Location = New System.Drawing.Point(600, 40)
        Me.TB_StarRingdata.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TB_StarRingdata.Multiline = True
        Me.TB_StarRingdata.Name = "TB_StarRingdata"
        Me.TB_StarRingdata.ReadOnly = True
        Me.TB_StarRingdata.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_StarRingdata.Size = New System.Drawing.Size(438, 288)
        Me.TB_StarRingdata.TabIndex = 1749
        Me.TB_StarRingdata.TabStop = False
        '
        'Value_StarMass
        '
        Me.Value_StarMass.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarMass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarMass.ForeColor = System.Drawing.Color.White
        Me.Value_StarMass.Location = New System.Drawing.Point(294, 43)
        Me.Value_StarMass.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarMass.Name = "Value_StarMass"
        Me.Value_StarMass.Size = New System.Drawing.Size(294, 31)
        Me.Value_StarMass.TabIndex = 1516
        Me.Value_StarMass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_StarTemp
        '
        Me.Value_StarTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarTemp.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarTemp.ForeColor = System.Drawing.Color.White
        Me.Value_StarTemp.Location = New System.Drawing.Point(294, 228)
        Me.Value_StarTemp.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarTemp.Name = "Value_StarTemp"
        Me.Value_StarTemp.Size = New System.Drawing.Size(294, 31)
        Me.Value_StarTemp.TabIndex = 1515
        Me.Value_StarTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarClass
        '
        Me.TXT_StarClass.BackColor = System.Drawing.Color.Black
        Me.TXT_StarClass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarClass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarClass.Location = New System.Drawing.Point(6, 6)
        Me.TXT_StarClass.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_StarClass.Name = "TXT_StarClass"
        Me.TXT_StarClass.Size = New System.Drawing.Size(270, 31)
        Me.TXT_StarClass.TabIndex = 1499
        Me.TXT_StarClass.Text = "STAR CLASS"
        Me.TXT_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_StarClass
        '
        Me.Value_StarClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarClass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarClass.ForeColor = System.Drawing.Color.White
        Me.Value_StarClass.Location = New System.Drawing.Point(294, 6)
        Me.Value_StarClass.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarClass.Name = "Value_StarClass"
        Me.Value_StarClass.Size = New System.Drawing.Size(294, 31)
        Me.Value_StarClass.TabIndex = 1514
        Me.Value_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarTemp
        '
        Me.TXT_StarTemp.BackColor = System.Drawing.Color.Black
        Me.TXT_StarTemp.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarTemp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarTemp.Location = New System.Drawing.Point(6, 228)
        Me.TXT_StarTemp.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_StarTemp.Name = "TXT_StarTemp"
        Me.TXT_StarTemp.Size = New System.Drawing.Size(270, 31)
        Me.TXT_StarTemp.TabIndex = 1500
        Me.TXT_StarTemp.Text = "SURFACE TEMPERATURE"
        Me.TXT_StarTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarMass
        '
        Me.TXT_StarMass.BackColor = System.Drawing.Color.Black
        Me.TXT_StarMass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarMass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarMass.Location = New System.Drawing.Point(6, 43)
        Me.TXT_StarMass.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_StarMass.Name = "TXT_StarMass"
        Me.TXT_StarMass.Size = New System.Drawing.Size(270, 31)
        Me.TXT_StarMass.TabIndex = 1501
        Me.TXT_StarMass.Text = "SOLAR MASSES"
        Me.TXT_StarMass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarAge
        '
        Me.TXT_StarAge.BackColor = System.Drawing.Color.Black
        Me.TXT_StarAge.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarAge.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarAge.Location = New System.Drawing.Point(6, 265)
        Me.TXT_StarAge.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_StarAge.Name = "TXT_StarAge"
        Me.TXT_StarAge.Size = New System.Drawing.Size(270, 31)
        Me.TXT_StarAge.TabIndex = 1506
        Me.TXT_StarAge.Text = "STAR AGE"
        Me.TXT_StarAge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarRadius
        '
        Me.TXT_StarRadius.BackColor = System.Drawing.Color.Black
        Me.TXT_StarRadius.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarRadius.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarRadius.Location = New System.Drawing.Point(6, 80)
        Me.TXT_StarRadius.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_StarRadius.Name = "TXT_StarRadius"
        Me.TXT_StarRadius.Size = New System.Drawing.Size(270, 31)
        Me.TXT_StarRadius.TabIndex = 1502
        Me.TXT_StarRadius.Text = "SOLAR RADIUS"
        Me.TXT_StarRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarRotation
        '
        Me.TXT_StarRotation.BackColor = System.Drawing.Color.Black
        Me.TXT_StarRotation.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarRotation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarRotation.Location = New System.Drawing.Point(6, 191)
        Me.TXT_StarRotation.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_StarRotation.Name = "TXT_StarRotation"
        Me.TXT_StarRotation.Size = New System.Drawing.Size(270, 31)
        Me.TXT_StarRotation.TabIndex = 1505
        Me.TXT_StarRotation.Text = "ROTATION PERIOD"
        Me.TXT_StarRotation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarMag
        '
        Me.TXT_StarMag.BackColor = System.Drawing.Color.Black
        Me.TXT_StarMag.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarMag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarMag.Location = New System.Drawing.Point(6, 117)
        Me.TXT_StarMag.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_StarMag.Name = "TXT_StarMag"
        Me.TXT_StarMag.Size = New System.Drawing.Size(270, 31)
        Me.TXT_StarMag.TabIndex = 1503
        Me.TXT_StarMag.Text = "ABS. MAGNITUDE"
        Me.TXT_StarMag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarOrbit
        '
        Me.TXT_StarOrbit.BackColor = System.Drawing.Color.Black
        Me.TXT_StarOrbit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarOrbit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarOrbit.Location = New System.Drawing.Point(6, 154)
        Me.TXT_StarOrbit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_StarOrbit.Name = "TXT_StarOrbit"
        Me.TXT_StarOrbit.Size = New System.Drawing.Size(270, 31)
        Me.TXT_StarOrbit.TabIndex = 1504
        Me.TXT_StarOrbit.Text = "ORBIT PERIOD"
        Me.TXT_StarOrbit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(370, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "SCAN PROTOCOL"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Scan_Highlight
        '
        Me.Scan_Highlight.AutoEllipsis = True
        Me.Scan_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Scan_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scan_Highlight.ForeColor = System.Drawing.Color.White
        Me.Scan_Highlight.Location = New System.Drawing.Point(16, 97)
        Me.Scan_Highlight.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Scan_Highlight.Name = "Scan_Highlight"
        Me.Scan_Highlight.Size = New System.Drawing.Size(1428, 40)
        Me.Scan_Highlight.TabIndex = 2295
        Me.Scan_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Scan_Highlight.Visible = False
        '
        'WaitForCalc
        '
        Me.WaitForCalc.BackColor = System.Drawing.Color.Black
        Me.WaitForCalc.Image = CType(resources.GetObject("WaitForCalc.Image"), System.Drawing.Image)
        Me.WaitForCalc.Location = New System.Drawing.Point(1440, 40)
        Me.WaitForCalc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.WaitForCalc.Name = "WaitForCalc"
        Me.WaitForCalc.Size = New System.Drawing.Size(45, 46)
        Me.WaitForCalc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.WaitForCalc.TabIndex = 2296
        Me.WaitForCalc.TabStop = False
        '
        'BTN_ForceEDSM
        '
        Me.BTN_ForceEDSM.BackColor = System.Drawing.Color.Black
        Me.BTN_ForceEDSM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ForceEDSM.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_ForceEDSM.ForeColor = System.Drawing.Color.White
        Me.BTN_ForceEDSM.Location = New System.Drawing.Point(1092, 331)
        Me.BTN_ForceEDSM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ForceEDSM.Name = "BTN_ForceEDSM"
        Me.BTN_ForceEDSM.Size = New System.Drawing.Size(378, 33)
        Me.BTN_ForceEDSM.TabIndex = 2297
        Me.BTN_ForceEDSM.Text = "FORCE EDSM UPDATE"
        Me.BTN_ForceEDSM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Scan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Purple
        Me.ClientSize = New System.Drawing.Size(1491, 903)
        Me.Controls.Add(Me.BTN_ForceEDSM)
        Me.Controls.Add(Me.WaitForCalc)
        Me.Controls.Add(Me.Panel_BodyData)
        Me.Controls.Add(Me.Panel_StarData)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.BTN_ImageData)
        Me.Controls.Add(Me.TXT_ImageMissing)
        Me.Controls.Add(Me.PIC_Object)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.TXT_ObjectDetails)
        Me.Controls.Add(Me.SB_Objects)
        Me.Controls.Add(Me.StarSystem5)
        Me.Controls.Add(Me.Land5)
        Me.Controls.Add(Me.Class5)
        Me.Controls.Add(Me.Type5)
        Me.Controls.Add(Me.Time5)
        Me.Controls.Add(Me.Name5)
        Me.Controls.Add(Me.ScanType5)
        Me.Controls.Add(Me.StarSystem4)
        Me.Controls.Add(Me.Land4)
        Me.Controls.Add(Me.Class4)
        Me.Controls.Add(Me.Type4)
        Me.Controls.Add(Me.Time4)
        Me.Controls.Add(Me.Name4)
        Me.Controls.Add(Me.ScanType4)
        Me.Controls.Add(Me.StarSystem3)
        Me.Controls.Add(Me.Land3)
        Me.Controls.Add(Me.Class3)
        Me.Controls.Add(Me.Type3)
        Me.Controls.Add(Me.Time3)
        Me.Controls.Add(Me.Name3)
        Me.Controls.Add(Me.ScanType3)
        Me.Controls.Add(Me.StarSystem2)
        Me.Controls.Add(Me.Land2)
        Me.Controls.Add(Me.Class2)
        Me.Controls.Add(Me.Type2)
        Me.Controls.Add(Me.Time2)
        Me.Controls.Add(Me.Name2)
        Me.Controls.Add(Me.ScanType2)
        Me.Controls.Add(Me.StarSystem1)
        Me.Controls.Add(Me.Land1)
        Me.Controls.Add(Me.Class1)
        Me.Controls.Add(Me.Type1)
        Me.Controls.Add(Me.Time1)
        Me.Controls.Add(Me.Name1)
        Me.Controls.Add(Me.ScanType1)
        Me.Controls.Add(Me.SRT_StarSystem)
        Me.Controls.Add(Me.SRT_Landable)
        Me.Controls.Add(Me.SRT_Class)
        Me.Controls.Add(Me.SRT_Type)
        Me.Controls.Add(Me.SRT_Time)
        Me.Controls.Add(Me.SRT_Name)
        Me.Controls.Add(Me.SRT_ScanType)
        Me.Controls.Add(Me.SRT_Line)
        Me.Controls.Add(Me.Panel_Info)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.Back1)
        Me.Controls.Add(Me.Back2)
        Me.Controls.Add(Me.Back3)
        Me.Controls.Add(Me.Back4)
        Me.Controls.Add(Me.Back5)
        Me.Controls.Add(Me.Scan_Highlight)
        Me.Controls.Add(Me.Carto_BG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Panel_Scan"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "994; 587"
        Me.Text = "SCAN PROTOCOL"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Purple
        CType(Me.PIC_Object, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_BodyData.ResumeLayout(False)
        Me.Panel_BodyData.PerformLayout()
        Me.Panel_StarData.ResumeLayout(False)
        Me.Panel_StarData.PerformLayout()
        CType(Me.WaitForCalc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
