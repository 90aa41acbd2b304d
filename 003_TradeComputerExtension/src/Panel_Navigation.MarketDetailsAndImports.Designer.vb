Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Navigation))
        '
        'MDD_BTN_SetDestination
        '
        Me.MDD_BTN_SetDestination.Cursor = System.Windows.Forms.Cursors.Default
        Me.MDD_BTN_SetDestination.Image = CType(resources.GetObject("MDD_BTN_SetDestination.Image"), System.Drawing.Image)
        Me.MDD_BTN_SetDestination.Location = New System.Drawing.Point(497, 284)
        Me.MDD_BTN_SetDestination.Name = "MDD_BTN_SetDestination"
        Me.MDD_BTN_SetDestination.Size = New System.Drawing.Size(30, 24)
        Me.MDD_BTN_SetDestination.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_BTN_SetDestination.TabIndex = 1954
        Me.MDD_BTN_SetDestination.TabStop = False
        '
        'MDD_Government
        '
        Me.MDD_Government.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Government.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Government.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Government.Location = New System.Drawing.Point(162, 136)
        Me.MDD_Government.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Government.Name = "MDD_Government"
        Me.MDD_Government.Size = New System.Drawing.Size(199, 20)
        Me.MDD_Government.TabIndex = 1315
        Me.MDD_Government.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Security
        '
        Me.MDD_Security.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Security.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Security.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Security.Location = New System.Drawing.Point(453, 111)
        Me.MDD_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Security.Name = "MDD_Security"
        Me.MDD_Security.Size = New System.Drawing.Size(110, 20)
        Me.MDD_Security.TabIndex = 1314
        Me.MDD_Security.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_State
        '
        Me.MDD_State.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_State.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_State.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_State.Location = New System.Drawing.Point(162, 112)
        Me.MDD_State.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_State.Name = "MDD_State"
        Me.MDD_State.Size = New System.Drawing.Size(199, 20)
        Me.MDD_State.TabIndex = 1313
        Me.MDD_State.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Faction
        '
        Me.MDD_Faction.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Faction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Faction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Faction.Location = New System.Drawing.Point(162, 88)
        Me.MDD_Faction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Faction.Name = "MDD_Faction"
        Me.MDD_Faction.Size = New System.Drawing.Size(401, 20)
        Me.MDD_Faction.TabIndex = 1312
        Me.MDD_Faction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Government
        '
        Me.MDD_TXT_Government.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Government.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_Government.ForeColor = System.Drawing.Color.White
        Me.MDD_TXT_Government.Location = New System.Drawing.Point(7, 136)
        Me.MDD_TXT_Government.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Government.Name = "MDD_TXT_Government"
        Me.MDD_TXT_Government.Size = New System.Drawing.Size(147, 20)
        Me.MDD_TXT_Government.TabIndex = 1311
        Me.MDD_TXT_Government.Text = "GOVERNMENT"
        Me.MDD_TXT_Government.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Security
        '
        Me.MDD_TXT_Security.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Security.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_Security.ForeColor = System.Drawing.Color.White
        Me.MDD_TXT_Security.Location = New System.Drawing.Point(369, 112)
        Me.MDD_TXT_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Security.Name = "MDD_TXT_Security"
        Me.MDD_TXT_Security.Size = New System.Drawing.Size(101, 20)
        Me.MDD_TXT_Security.TabIndex = 1310
        Me.MDD_TXT_Security.Text = "SECURITY"
        Me.MDD_TXT_Security.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_FactionState
        '
        Me.MDD_TXT_FactionState.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_FactionState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_FactionState.ForeColor = System.Drawing.Color.White
        Me.MDD_TXT_FactionState.Location = New System.Drawing.Point(7, 112)
        Me.MDD_TXT_FactionState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_FactionState.Name = "MDD_TXT_FactionState"
        Me.MDD_TXT_FactionState.Size = New System.Drawing.Size(147, 20)
        Me.MDD_TXT_FactionState.TabIndex = 1309
        Me.MDD_TXT_FactionState.Text = "FACTION STATE"
        Me.MDD_TXT_FactionState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Faction
        '
        Me.MDD_TXT_Faction.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Faction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_Faction.ForeColor = System.Drawing.Color.White
        Me.MDD_TXT_Faction.Location = New System.Drawing.Point(7, 88)
        Me.MDD_TXT_Faction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Faction.Name = "MDD_TXT_Faction"
        Me.MDD_TXT_Faction.Size = New System.Drawing.Size(147, 20)
        Me.MDD_TXT_Faction.TabIndex = 1308
        Me.MDD_TXT_Faction.Text = "FACTION NAME"
        Me.MDD_TXT_Faction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Image
        '
        Me.MDD_Image.BackColor = System.Drawing.Color.Black
        Me.MDD_Image.Cursor = System.Windows.Forms.Cursors.Default
        Me.MDD_Image.Location = New System.Drawing.Point(366, 137)
        Me.MDD_Image.Name = "MDD_Image"
        Me.MDD_Image.Size = New System.Drawing.Size(197, 139)
        Me.MDD_Image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Image.TabIndex = 1139
        Me.MDD_Image.TabStop = False
        '
        'MDD_Service1
        '
        Me.MDD_Service1.BackColor = System.Drawing.Color.Black
        Me.MDD_Service1.Location = New System.Drawing.Point(162, 282)
        Me.MDD_Service1.Name = "MDD_Service1"
        Me.MDD_Service1.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service1.TabIndex = 1141
        Me.MDD_Service1.TabStop = False
        '
        'MDD_Date
        '
        Me.MDD_Date.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Date.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Date.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Date.Location = New System.Drawing.Point(162, 256)
        Me.MDD_Date.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Date.Name = "MDD_Date"
        Me.MDD_Date.Size = New System.Drawing.Size(199, 20)
        Me.MDD_Date.TabIndex = 1167
        Me.MDD_Date.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Eco
        '
        Me.MDD_Eco.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Eco.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Eco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Eco.Location = New System.Drawing.Point(162, 64)
        Me.MDD_Eco.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Eco.Name = "MDD_Eco"
        Me.MDD_Eco.Size = New System.Drawing.Size(401, 20)
        Me.MDD_Eco.TabIndex = 1166
        Me.MDD_Eco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Allegiance
        '
        Me.MDD_Allegiance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Allegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Allegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Allegiance.Location = New System.Drawing.Point(162, 184)
        Me.MDD_Allegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Allegiance.Name = "MDD_Allegiance"
        Me.MDD_Allegiance.Size = New System.Drawing.Size(199, 20)
        Me.MDD_Allegiance.TabIndex = 1165
        Me.MDD_Allegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Distance
        '
        Me.MDD_Distance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Distance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Distance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Distance.Location = New System.Drawing.Point(162, 160)
        Me.MDD_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Distance.Name = "MDD_Distance"
        Me.MDD_Distance.Size = New System.Drawing.Size(199, 20)
        Me.MDD_Distance.TabIndex = 1164
        Me.MDD_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Pad
        '
        Me.MDD_Pad.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Pad.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Pad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Pad.Location = New System.Drawing.Point(162, 232)
        Me.MDD_Pad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Pad.Name = "MDD_Pad"
        Me.MDD_Pad.Size = New System.Drawing.Size(199, 20)
        Me.MDD_Pad.TabIndex = 1163
        Me.MDD_Pad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_MarketType
        '
        Me.MDD_MarketType.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_MarketType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_MarketType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_MarketType.Location = New System.Drawing.Point(162, 208)
        Me.MDD_MarketType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_MarketType.Name = "MDD_MarketType"
        Me.MDD_MarketType.Size = New System.Drawing.Size(199, 20)
        Me.MDD_MarketType.TabIndex = 1162
        Me.MDD_MarketType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Update
        '
        Me.MDD_TXT_Update.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Update.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_Update.ForeColor = System.Drawing.Color.White
        Me.MDD_TXT_Update.Location = New System.Drawing.Point(7, 256)
        Me.MDD_TXT_Update.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Update.Name = "MDD_TXT_Update"
        Me.MDD_TXT_Update.Size = New System.Drawing.Size(147, 20)
        Me.MDD_TXT_Update.TabIndex = 1161
        Me.MDD_TXT_Update.Text = "LAST UPDATE"
        Me.MDD_TXT_Update.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Economy
        '
        Me.MDD_TXT_Economy.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Economy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_Economy.ForeColor = System.Drawing.Color.White
        Me.MDD_TXT_Economy.Location = New System.Drawing.Point(7, 64)
        Me.MDD_TXT_Economy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Economy.Name = "MDD_TXT_Economy"
        Me.MDD_TXT_Economy.Size = New System.Drawing.Size(147, 20)
        Me.MDD_TXT_Economy.TabIndex = 1160
        Me.MDD_TXT_Economy.Text = "ECONOMY"
        Me.MDD_TXT_Economy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Allegiance
        '
        Me.MDD_TXT_Allegiance.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Allegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_Allegiance.ForeColor = System.Drawing.Color.White
        Me.MDD_TXT_Allegiance.Location = New System.Drawing.Point(7, 184)
        Me.MDD_TXT_Allegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Allegiance.Name = "MDD_TXT_Allegiance"
        Me.MDD_TXT_Allegiance.Size = New System.Drawing.Size(147, 20)
        Me.MDD_TXT_Allegiance.TabIndex = 1159
        Me.MDD_TXT_Allegiance.Text = "ALLEGIANCE"
        Me.MDD_TXT_Allegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Distance
        '
        Me.MDD_TXT_Distance.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Distance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_Distance.ForeColor = System.Drawing.Color.White
        Me.MDD_TXT_Distance.Location = New System.Drawing.Point(7, 160)
        Me.MDD_TXT_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Distance.Name = "MDD_TXT_Distance"
        Me.MDD_TXT_Distance.Size = New System.Drawing.Size(147, 20)
        Me.MDD_TXT_Distance.TabIndex = 1158
        Me.MDD_TXT_Distance.Text = "DISTANCE"
        Me.MDD_TXT_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Padsize
        '
        Me.MDD_TXT_Padsize.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Padsize.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_Padsize.ForeColor = System.Drawing.Color.White
        Me.MDD_TXT_Padsize.Location = New System.Drawing.Point(7, 232)
        Me.MDD_TXT_Padsize.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Padsize.Name = "MDD_TXT_Padsize"
        Me.MDD_TXT_Padsize.Size = New System.Drawing.Size(147, 20)
        Me.MDD_TXT_Padsize.TabIndex = 1157
        Me.MDD_TXT_Padsize.Text = "PAD SIZE"
        Me.MDD_TXT_Padsize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_MarketType
        '
        Me.MDD_TXT_MarketType.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_MarketType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_MarketType.ForeColor = System.Drawing.Color.White
        Me.MDD_TXT_MarketType.Location = New System.Drawing.Point(7, 208)
        Me.MDD_TXT_MarketType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_MarketType.Name = "MDD_TXT_MarketType"
        Me.MDD_TXT_MarketType.Size = New System.Drawing.Size(147, 20)
        Me.MDD_TXT_MarketType.TabIndex = 1156
        Me.MDD_TXT_MarketType.Text = "MARKET TYPE"
        Me.MDD_TXT_MarketType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_MarketName
        '
        Me.MDD_TXT_MarketName.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_MarketName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_MarketName.ForeColor = System.Drawing.Color.White
        Me.MDD_TXT_MarketName.Location = New System.Drawing.Point(7, 40)
        Me.MDD_TXT_MarketName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_MarketName.Name = "MDD_TXT_MarketName"
        Me.MDD_TXT_MarketName.Size = New System.Drawing.Size(147, 20)
        Me.MDD_TXT_MarketName.TabIndex = 1155
        Me.MDD_TXT_MarketName.Text = "MARKET"
        Me.MDD_TXT_MarketName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_System
        '
        Me.MDD_TXT_System.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_System.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_System.ForeColor = System.Drawing.Color.White
        Me.MDD_TXT_System.Location = New System.Drawing.Point(7, 16)
        Me.MDD_TXT_System.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_System.Name = "MDD_TXT_System"
        Me.MDD_TXT_System.Size = New System.Drawing.Size(147, 20)
        Me.MDD_TXT_System.TabIndex = 1154
        Me.MDD_TXT_System.Text = "STAR SYSTEM"
        Me.MDD_TXT_System.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Market
        '
        Me.MDD_Market.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Market.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Market.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Market.Location = New System.Drawing.Point(162, 40)
        Me.MDD_Market.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Market.Name = "MDD_Market"
        Me.MDD_Market.Size = New System.Drawing.Size(401, 20)
        Me.MDD_Market.TabIndex = 1153
        Me.MDD_Market.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_System
        '
        Me.MDD_System.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_System.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_System.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_System.Location = New System.Drawing.Point(162, 16)
        Me.MDD_System.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_System.Name = "MDD_System"
        Me.MDD_System.Size = New System.Drawing.Size(401, 20)
        Me.MDD_System.TabIndex = 1152
        Me.MDD_System.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Service3
        '
        Me.MDD_Service3.BackColor = System.Drawing.Color.Black
        Me.MDD_Service3.Location = New System.Drawing.Point(234, 282)
        Me.MDD_Service3.Name = "MDD_Service3"
        Me.MDD_Service3.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service3.TabIndex = 1140
        Me.MDD_Service3.TabStop = False
        '
        'MDD_Service6
        '
        Me.MDD_Service6.BackColor = System.Drawing.Color.Black
        Me.MDD_Service6.Location = New System.Drawing.Point(342, 282)
        Me.MDD_Service6.Name = "MDD_Service6"
        Me.MDD_Service6.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service6.TabIndex = 1149
        Me.MDD_Service6.TabStop = False
        '
        'MDD_Service5
        '
        Me.MDD_Service5.BackColor = System.Drawing.Color.Black
        Me.MDD_Service5.Location = New System.Drawing.Point(306, 282)
        Me.MDD_Service5.Name = "MDD_Service5"
        Me.MDD_Service5.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service5.TabIndex = 1147
        Me.MDD_Service5.TabStop = False
        '
        'MDD_Service4
        '
        Me.MDD_Service4.BackColor = System.Drawing.Color.Black
        Me.MDD_Service4.Location = New System.Drawing.Point(270, 282)
        Me.MDD_Service4.Name = "MDD_Service4"
        Me.MDD_Service4.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service4.TabIndex = 1145
        Me.MDD_Service4.TabStop = False
        '
        'MDD_Service2
        '
        Me.MDD_Service2.BackColor = System.Drawing.Color.Black
        Me.MDD_Service2.Location = New System.Drawing.Point(198, 282)
        Me.MDD_Service2.Name = "MDD_Service2"
        Me.MDD_Service2.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service2.TabIndex = 1142
        Me.MDD_Service2.TabStop = False
        '
        'MDD_TXT_Services
        '
        Me.MDD_TXT_Services.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Services.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_Services.ForeColor = System.Drawing.Color.White
        Me.MDD_TXT_Services.Location = New System.Drawing.Point(7, 284)
        Me.MDD_TXT_Services.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Services.Name = "MDD_TXT_Services"
        Me.MDD_TXT_Services.Size = New System.Drawing.Size(111, 20)
        Me.MDD_TXT_Services.TabIndex = 1168
        Me.MDD_TXT_Services.Text = "SERVICES"
        Me.MDD_TXT_Services.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_BTN_Highlight
        '
        Me.MDD_BTN_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_BTN_Highlight.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_BTN_Highlight.ForeColor = System.Drawing.Color.White
        Me.MDD_BTN_Highlight.Location = New System.Drawing.Point(495, 282)
        Me.MDD_BTN_Highlight.Name = "MDD_BTN_Highlight"
        Me.MDD_BTN_Highlight.Size = New System.Drawing.Size(34, 28)
        Me.MDD_BTN_Highlight.TabIndex = 1960
        Me.MDD_BTN_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MDD_Service7
        '
        Me.MDD_Service7.BackColor = System.Drawing.Color.Black
        Me.MDD_Service7.Location = New System.Drawing.Point(378, 282)
        Me.MDD_Service7.Name = "MDD_Service7"
        Me.MDD_Service7.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service7.TabIndex = 1319
        Me.MDD_Service7.TabStop = False
        '
        'FRM_MDD_Imports
        '
        Me.FRM_MDD_Imports.BackColor = System.Drawing.Color.Black
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Balance9)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Profit9)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im9)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Balance8)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Profit8)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im8)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Balance7)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Profit7)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im7)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_SB_Import)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Balance_Sort_WD3)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Price_Sort_WD3)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Goods_Sort_WD3)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Balance6)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Profit6)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im6)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Balance5)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Profit5)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im5)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Balance4)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Profit4)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im4)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Balance3)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Profit3)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im3)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Balance2)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Profit2)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im2)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Balance1)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Profit1)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im1)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Balance_Sort)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Price_Sort)
        Me.FRM_MDD_Imports.Controls.Add(Me.MDD_Im_Goods_Sort)
        Me.FRM_MDD_Imports.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_MDD_Imports.ForeColor = System.Drawing.Color.White
        Me.FRM_MDD_Imports.Location = New System.Drawing.Point(590, 581)
        Me.FRM_MDD_Imports.Name = "FRM_MDD_Imports"
        Me.FRM_MDD_Imports.Size = New System.Drawing.Size(610, 282)
        Me.FRM_MDD_Imports.TabIndex = 1223
        Me.FRM_MDD_Imports.TabStop = False
        '
        'MDD_Im_Balance9
        '
        Me.MDD_Im_Balance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im_Balance9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im_Balance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Balance9.Location = New System.Drawing.Point(449, 253)
        Me.MDD_Im_Balance9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Balance9.Name = "MDD_Im_Balance9"
        Me.MDD_Im_Balance9.Size = New System.Drawing.Size(120, 20)
        Me.MDD_Im_Balance9.TabIndex = 715
        Me.MDD_Im_Balance9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Profit9
        '
        Me.MDD_Profit9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Profit9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Profit9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Profit9.Location = New System.Drawing.Point(330, 253)
        Me.MDD_Profit9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Profit9.Name = "MDD_Profit9"
        Me.MDD_Profit9.Size = New System.Drawing.Size(111, 20)
        Me.MDD_Profit9.TabIndex = 714
        Me.MDD_Profit9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Im9
        '
        Me.MDD_Im9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im9.Location = New System.Drawing.Point(7, 253)
        Me.MDD_Im9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im9.Name = "MDD_Im9"
        Me.MDD_Im9.Size = New System.Drawing.Size(562, 20)
        Me.MDD_Im9.TabIndex = 713
        Me.MDD_Im9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Im_Balance8
        '
        Me.MDD_Im_Balance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im_Balance8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im_Balance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Balance8.Location = New System.Drawing.Point(449, 227)
        Me.MDD_Im_Balance8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Balance8.Name = "MDD_Im_Balance8"
        Me.MDD_Im_Balance8.Size = New System.Drawing.Size(120, 20)
        Me.MDD_Im_Balance8.TabIndex = 712
        Me.MDD_Im_Balance8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Profit8
        '
        Me.MDD_Profit8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Profit8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Profit8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Profit8.Location = New System.Drawing.Point(330, 227)
        Me.MDD_Profit8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Profit8.Name = "MDD_Profit8"
        Me.MDD_Profit8.Size = New System.Drawing.Size(111, 20)
        Me.MDD_Profit8.TabIndex = 711
        Me.MDD_Profit8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Im8
        '
        Me.MDD_Im8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im8.Location = New System.Drawing.Point(7, 227)
        Me.MDD_Im8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im8.Name = "MDD_Im8"
        Me.MDD_Im8.Size = New System.Drawing.Size(562, 20)
        Me.MDD_Im8.TabIndex = 710
        Me.MDD_Im8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Im_Balance7
        '
        Me.MDD_Im_Balance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im_Balance7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im_Balance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Balance7.Location = New System.Drawing.Point(449, 201)
        Me.MDD_Im_Balance7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Balance7.Name = "MDD_Im_Balance7"
        Me.MDD_Im_Balance7.Size = New System.Drawing.Size(120, 20)
        Me.MDD_Im_Balance7.TabIndex = 709
        Me.MDD_Im_Balance7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Profit7
        '
        Me.MDD_Profit7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Profit7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Profit7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Profit7.Location = New System.Drawing.Point(330, 201)
        Me.MDD_Profit7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Profit7.Name = "MDD_Profit7"
        Me.MDD_Profit7.Size = New System.Drawing.Size(111, 20)
        Me.MDD_Profit7.TabIndex = 708
        Me.MDD_Profit7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Im7
        '
        Me.MDD_Im7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im7.Location = New System.Drawing.Point(7, 201)
        Me.MDD_Im7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im7.Name = "MDD_Im7"
        Me.MDD_Im7.Size = New System.Drawing.Size(562, 20)
        Me.MDD_Im7.TabIndex = 707
        Me.MDD_Im7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_SB_Import
        '
        Me.MDD_SB_Import.LargeChange = 1
        Me.MDD_SB_Import.Location = New System.Drawing.Point(575, 45)
        Me.MDD_SB_Import.Name = "MDD_SB_Import"
        Me.MDD_SB_Import.Size = New System.Drawing.Size(25, 228)
        Me.MDD_SB_Import.TabIndex = 681
        '
        'MDD_Im_Balance_Sort_WD3
        '
        Me.MDD_Im_Balance_Sort_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Balance_Sort_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.MDD_Im_Balance_Sort_WD3.ForeColor = System.Drawing.Color.Black
        Me.MDD_Im_Balance_Sort_WD3.Location = New System.Drawing.Point(549, 20)
        Me.MDD_Im_Balance_Sort_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Balance_Sort_WD3.Name = "MDD_Im_Balance_Sort_WD3"
        Me.MDD_Im_Balance_Sort_WD3.Size = New System.Drawing.Size(20, 18)
        Me.MDD_Im_Balance_Sort_WD3.TabIndex = 706
        Me.MDD_Im_Balance_Sort_WD3.Text = "q"
        Me.MDD_Im_Balance_Sort_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MDD_Im_Price_Sort_WD3
        '
        Me.MDD_Im_Price_Sort_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Price_Sort_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.MDD_Im_Price_Sort_WD3.ForeColor = System.Drawing.Color.Black
        Me.MDD_Im_Price_Sort_WD3.Location = New System.Drawing.Point(423, 20)
        Me.MDD_Im_Price_Sort_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Price_Sort_WD3.Name = "MDD_Im_Price_Sort_WD3"
        Me.MDD_Im_Price_Sort_WD3.Size = New System.Drawing.Size(20, 18)
        Me.MDD_Im_Price_Sort_WD3.TabIndex = 705
        Me.MDD_Im_Price_Sort_WD3.Text = "q"
        Me.MDD_Im_Price_Sort_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MDD_Im_Goods_Sort_WD3
        '
        Me.MDD_Im_Goods_Sort_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Goods_Sort_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.MDD_Im_Goods_Sort_WD3.ForeColor = System.Drawing.Color.Black
        Me.MDD_Im_Goods_Sort_WD3.Location = New System.Drawing.Point(306, 20)
        Me.MDD_Im_Goods_Sort_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Goods_Sort_WD3.Name = "MDD_Im_Goods_Sort_WD3"
        Me.MDD_Im_Goods_Sort_WD3.Size = New System.Drawing.Size(20, 18)
        Me.MDD_Im_Goods_Sort_WD3.TabIndex = 704
        Me.MDD_Im_Goods_Sort_WD3.Text = "q"
        Me.MDD_Im_Goods_Sort_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MDD_Im_Balance6
        '
        Me.MDD_Im_Balance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im_Balance6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im_Balance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Balance6.Location = New System.Drawing.Point(449, 175)
        Me.MDD_Im_Balance6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Balance6.Name = "MDD_Im_Balance6"
        Me.MDD_Im_Balance6.Size = New System.Drawing.Size(120, 20)
        Me.MDD_Im_Balance6.TabIndex = 700
        Me.MDD_Im_Balance6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Profit6
        '
        Me.MDD_Profit6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Profit6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Profit6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Profit6.Location = New System.Drawing.Point(330, 175)
        Me.MDD_Profit6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Profit6.Name = "MDD_Profit6"
        Me.MDD_Profit6.Size = New System.Drawing.Size(111, 20)
        Me.MDD_Profit6.TabIndex = 699
        Me.MDD_Profit6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Im6
        '
        Me.MDD_Im6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im6.Location = New System.Drawing.Point(7, 175)
        Me.MDD_Im6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im6.Name = "MDD_Im6"
        Me.MDD_Im6.Size = New System.Drawing.Size(562, 20)
        Me.MDD_Im6.TabIndex = 698
        Me.MDD_Im6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Im_Balance5
        '
        Me.MDD_Im_Balance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im_Balance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im_Balance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Balance5.Location = New System.Drawing.Point(449, 149)
        Me.MDD_Im_Balance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Balance5.Name = "MDD_Im_Balance5"
        Me.MDD_Im_Balance5.Size = New System.Drawing.Size(120, 20)
        Me.MDD_Im_Balance5.TabIndex = 697
        Me.MDD_Im_Balance5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Profit5
        '
        Me.MDD_Profit5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Profit5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Profit5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Profit5.Location = New System.Drawing.Point(330, 149)
        Me.MDD_Profit5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Profit5.Name = "MDD_Profit5"
        Me.MDD_Profit5.Size = New System.Drawing.Size(111, 20)
        Me.MDD_Profit5.TabIndex = 696
        Me.MDD_Profit5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Im5
        '
        Me.MDD_Im5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im5.Location = New System.Drawing.Point(7, 149)
        Me.MDD_Im5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im5.Name = "MDD_Im5"
        Me.MDD_Im5.Size = New System.Drawing.Size(562, 20)
        Me.MDD_Im5.TabIndex = 695
        Me.MDD_Im5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Im_Balance4
        '
        Me.MDD_Im_Balance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im_Balance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im_Balance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Balance4.Location = New System.Drawing.Point(449, 123)
        Me.MDD_Im_Balance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Balance4.Name = "MDD_Im_Balance4"
        Me.MDD_Im_Balance4.Size = New System.Drawing.Size(120, 20)
        Me.MDD_Im_Balance4.TabIndex = 694
        Me.MDD_Im_Balance4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Profit4
        '
        Me.MDD_Profit4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Profit4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Profit4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Profit4.Location = New System.Drawing.Point(330, 123)
        Me.MDD_Profit4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Profit4.Name = "MDD_Profit4"
        Me.MDD_Profit4.Size = New System.Drawing.Size(111, 20)
        Me.MDD_Profit4.TabIndex = 693
        Me.MDD_Profit4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Im4
        '
        Me.MDD_Im4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im4.Location = New System.Drawing.Point(7, 123)
        Me.MDD_Im4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im4.Name = "MDD_Im4"
        Me.MDD_Im4.Size = New System.Drawing.Size(562, 20)
        Me.MDD_Im4.TabIndex = 692
        Me.MDD_Im4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Im_Balance3
        '
        Me.MDD_Im_Balance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im_Balance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im_Balance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Balance3.Location = New System.Drawing.Point(449, 97)
        Me.MDD_Im_Balance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Balance3.Name = "MDD_Im_Balance3"
        Me.MDD_Im_Balance3.Size = New System.Drawing.Size(120, 20)
        Me.MDD_Im_Balance3.TabIndex = 691
        Me.MDD_Im_Balance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Profit3
        '
        Me.MDD_Profit3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Profit3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Profit3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Profit3.Location = New System.Drawing.Point(330, 97)
        Me.MDD_Profit3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Profit3.Name = "MDD_Profit3"
        Me.MDD_Profit3.Size = New System.Drawing.Size(111, 20)
        Me.MDD_Profit3.TabIndex = 690
        Me.MDD_Profit3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Im3
        '
        Me.MDD_Im3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im3.Location = New System.Drawing.Point(7, 97)
        Me.MDD_Im3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im3.Name = "MDD_Im3"
        Me.MDD_Im3.Size = New System.Drawing.Size(562, 20)
        Me.MDD_Im3.TabIndex = 689
        Me.MDD_Im3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Im_Balance2
        '
        Me.MDD_Im_Balance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im_Balance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im_Balance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Balance2.Location = New System.Drawing.Point(449, 71)
        Me.MDD_Im_Balance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Balance2.Name = "MDD_Im_Balance2"
        Me.MDD_Im_Balance2.Size = New System.Drawing.Size(120, 20)
        Me.MDD_Im_Balance2.TabIndex = 688
        Me.MDD_Im_Balance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Profit2
        '
        Me.MDD_Profit2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Profit2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Profit2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Profit2.Location = New System.Drawing.Point(330, 71)
        Me.MDD_Profit2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Profit2.Name = "MDD_Profit2"
        Me.MDD_Profit2.Size = New System.Drawing.Size(111, 20)
        Me.MDD_Profit2.TabIndex = 687
        Me.MDD_Profit2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Im2
        '
        Me.MDD_Im2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im2.Location = New System.Drawing.Point(7, 71)
        Me.MDD_Im2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im2.Name = "MDD_Im2"
        Me.MDD_Im2.Size = New System.Drawing.Size(562, 20)
        Me.MDD_Im2.TabIndex = 686
        Me.MDD_Im2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Im_Balance1
        '
        Me.MDD_Im_Balance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im_Balance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im_Balance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Balance1.Location = New System.Drawing.Point(449, 45)
        Me.MDD_Im_Balance1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Balance1.Name = "MDD_Im_Balance1"
        Me.MDD_Im_Balance1.Size = New System.Drawing.Size(120, 20)
        Me.MDD_Im_Balance1.TabIndex = 685
        Me.MDD_Im_Balance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Profit1
        '
        Me.MDD_Profit1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Profit1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Profit1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Profit1.Location = New System.Drawing.Point(330, 45)
        Me.MDD_Profit1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Profit1.Name = "MDD_Profit1"
        Me.MDD_Profit1.Size = New System.Drawing.Size(111, 20)
        Me.MDD_Profit1.TabIndex = 684
        Me.MDD_Profit1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Im1
        '
        Me.MDD_Im1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Im1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im1.Location = New System.Drawing.Point(7, 45)
        Me.MDD_Im1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im1.Name = "MDD_Im1"
        Me.MDD_Im1.Size = New System.Drawing.Size(562, 20)
        Me.MDD_Im1.TabIndex = 681
        Me.MDD_Im1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Im_Balance_Sort
        '
        Me.MDD_Im_Balance_Sort.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Balance_Sort.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im_Balance_Sort.ForeColor = System.Drawing.Color.Black
        Me.MDD_Im_Balance_Sort.Location = New System.Drawing.Point(451, 19)
        Me.MDD_Im_Balance_Sort.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Balance_Sort.Name = "MDD_Im_Balance_Sort"
        Me.MDD_Im_Balance_Sort.Size = New System.Drawing.Size(118, 20)
        Me.MDD_Im_Balance_Sort.TabIndex = 683
        Me.MDD_Im_Balance_Sort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Im_Price_Sort
        '
        Me.MDD_Im_Price_Sort.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Price_Sort.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im_Price_Sort.ForeColor = System.Drawing.Color.Black
        Me.MDD_Im_Price_Sort.Location = New System.Drawing.Point(334, 19)
        Me.MDD_Im_Price_Sort.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Price_Sort.Name = "MDD_Im_Price_Sort"
        Me.MDD_Im_Price_Sort.Size = New System.Drawing.Size(109, 20)
        Me.MDD_Im_Price_Sort.TabIndex = 682
        Me.MDD_Im_Price_Sort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Im_Goods_Sort
        '
        Me.MDD_Im_Goods_Sort.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Im_Goods_Sort.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Im_Goods_Sort.ForeColor = System.Drawing.Color.Black
        Me.MDD_Im_Goods_Sort.Location = New System.Drawing.Point(7, 19)
        Me.MDD_Im_Goods_Sort.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Im_Goods_Sort.Name = "MDD_Im_Goods_Sort"
        Me.MDD_Im_Goods_Sort.Size = New System.Drawing.Size(319, 20)
        Me.MDD_Im_Goods_Sort.TabIndex = 681
        Me.MDD_Im_Goods_Sort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_MDD_Notes
        '
        Me.FRM_MDD_Notes.BackColor = System.Drawing.Color.Black
        Me.FRM_MDD_Notes.Controls.Add(Me.MDD_Note)
        Me.FRM_MDD_Notes.Controls.Add(Me.MDD_BTN_SaveNotes)
        Me.FRM_MDD_Notes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_MDD_Notes.ForeColor = System.Drawing.Color.White
        Me.FRM_MDD_Notes.Location = New System.Drawing.Point(590, 581)
        Me.FRM_MDD_Notes.Name = "FRM_MDD_Notes"
        Me.FRM_MDD_Notes.Size = New System.Drawing.Size(610, 282)
        Me.FRM_MDD_Notes.TabIndex = 1220
        Me.FRM_MDD_Notes.TabStop = False
        '
        'MDD_Note
        '
        Me.MDD_Note.AcceptsReturn = True
        Me.MDD_Note.AcceptsTab = True
        Me.MDD_Note.BackColor = System.Drawing.Color.Black
        Me.MDD_Note.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MDD_Note.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Note.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Note.Location = New System.Drawing.Point(3, 15)
        Me.MDD_Note.Multiline = True
        Me.MDD_Note.Name = "MDD_Note"
        Me.MDD_Note.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MDD_Note.Size = New System.Drawing.Size(602, 238)
        Me.MDD_Note.TabIndex = 1132
        '
        'MDD_BTN_SaveNotes
        '
        Me.MDD_BTN_SaveNotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_BTN_SaveNotes.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_BTN_SaveNotes.ForeColor = System.Drawing.Color.Black
        Me.MDD_BTN_SaveNotes.Location = New System.Drawing.Point(6, 256)
        Me.MDD_BTN_SaveNotes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_BTN_SaveNotes.Name = "MDD_BTN_SaveNotes"
        Me.MDD_BTN_SaveNotes.Size = New System.Drawing.Size(599, 19)
        Me.MDD_BTN_SaveNotes.TabIndex = 1184
        Me.MDD_BTN_SaveNotes.Text = "SAVE CHANGES"
        Me.MDD_BTN_SaveNotes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MDD_BTN_SaveNotes.Visible = False
        '
        'FRM_MDD_Exports
        '
        Me.FRM_MDD_Exports.BackColor = System.Drawing.Color.Black
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Balance9)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Discount9)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex9)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Balance8)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Discount8)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex8)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Balance7)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Discount7)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex7)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_SB_Export)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Balance_Sort_WD3)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Price_Sort_WD3)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Goods_Sort_WD3)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Balance6)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Discount6)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex6)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Balance5)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Discount5)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex5)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Balance4)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Discount4)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex4)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Balance3)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Discount3)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex3)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Balance2)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Discount2)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex2)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Balance1)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Discount1)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex1)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Balance_Sort)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Price_Sort)
        Me.FRM_MDD_Exports.Controls.Add(Me.MDD_Ex_Goods_Sort)
        Me.FRM_MDD_Exports.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_MDD_Exports.ForeColor = System.Drawing.Color.White
        Me.FRM_MDD_Exports.Location = New System.Drawing.Point(590, 581)
        Me.FRM_MDD_Exports.Name = "FRM_MDD_Exports"
        Me.FRM_MDD_Exports.Size = New System.Drawing.Size(610, 282)
        Me.FRM_MDD_Exports.TabIndex = 1221
        Me.FRM_MDD_Exports.TabStop = False
        '
        'MDD_Ex_Balance9
        '
        Me.MDD_Ex_Balance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Ex_Balance9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Ex_Balance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Ex_Balance9.Location = New System.Drawing.Point(449, 253)
        Me.MDD_Ex_Balance9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Ex_Balance9.Name = "MDD_Ex_Balance9"
        Me.MDD_Ex_Balance9.Size = New System.Drawing.Size(120, 20)
        Me.MDD_Ex_Balance9.TabIndex = 712
        Me.MDD_Ex_Balance9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDD_Discount9
        '
        Me.MDD_Discount9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MDD_Discount9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Discount9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_Discount9.Location = New System.Drawing.Point(330, 253)
        Me.MDD_Discount9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Discount9.Name = "MDD_Discount9"
        Me.MDD_Discount9.Size = New System.Drawing.Size(111, 20)
        Me.MDD_Discount9.TabIndex = 711
        Me.MDD_Discount9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    End Sub

End Class
