Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart19()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Personal))
        '
        'TXT_CarrierCrewBackmarket
        '
        Me.TXT_CarrierCrewBackmarket.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierCrewBackmarket.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierCrewBackmarket.Location = New System.Drawing.Point(1341, 514)
        Me.TXT_CarrierCrewBackmarket.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierCrewBackmarket.Name = "TXT_CarrierCrewBackmarket"
        Me.TXT_CarrierCrewBackmarket.Size = New System.Drawing.Size(225, 31)
        Me.TXT_CarrierCrewBackmarket.TabIndex = 2472
        Me.TXT_CarrierCrewBackmarket.Text = "BLACK MARKET"
        Me.TXT_CarrierCrewBackmarket.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierCrewBlackmarket
        '
        Me.Value_CarrierCrewBlackmarket.AutoEllipsis = True
        Me.Value_CarrierCrewBlackmarket.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierCrewBlackmarket.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierCrewBlackmarket.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierCrewBlackmarket.Location = New System.Drawing.Point(1341, 685)
        Me.Value_CarrierCrewBlackmarket.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierCrewBlackmarket.Name = "Value_CarrierCrewBlackmarket"
        Me.Value_CarrierCrewBlackmarket.Size = New System.Drawing.Size(225, 31)
        Me.Value_CarrierCrewBlackmarket.TabIndex = 2471
        Me.Value_CarrierCrewBlackmarket.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_CarrierCrewBlackmarket
        '
        Me.PIC_CarrierCrewBlackmarket.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CarrierCrewBlackmarket.Image = CType(resources.GetObject("PIC_CarrierCrewBlackmarket.Image"), System.Drawing.Image)
        Me.PIC_CarrierCrewBlackmarket.Location = New System.Drawing.Point(1341, 549)
        Me.PIC_CarrierCrewBlackmarket.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CarrierCrewBlackmarket.Name = "PIC_CarrierCrewBlackmarket"
        Me.PIC_CarrierCrewBlackmarket.Size = New System.Drawing.Size(225, 129)
        Me.PIC_CarrierCrewBlackmarket.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CarrierCrewBlackmarket.TabIndex = 2470
        Me.PIC_CarrierCrewBlackmarket.TabStop = False
        '
        'TXT_CarrierCrewCommodities
        '
        Me.TXT_CarrierCrewCommodities.AutoEllipsis = True
        Me.TXT_CarrierCrewCommodities.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierCrewCommodities.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierCrewCommodities.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierCrewCommodities.Location = New System.Drawing.Point(1077, 514)
        Me.TXT_CarrierCrewCommodities.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierCrewCommodities.Name = "TXT_CarrierCrewCommodities"
        Me.TXT_CarrierCrewCommodities.Size = New System.Drawing.Size(225, 31)
        Me.TXT_CarrierCrewCommodities.TabIndex = 2467
        Me.TXT_CarrierCrewCommodities.Text = "COMMODITIES"
        Me.TXT_CarrierCrewCommodities.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierCrewCommodities
        '
        Me.Value_CarrierCrewCommodities.AutoEllipsis = True
        Me.Value_CarrierCrewCommodities.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierCrewCommodities.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierCrewCommodities.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierCrewCommodities.Location = New System.Drawing.Point(1077, 685)
        Me.Value_CarrierCrewCommodities.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierCrewCommodities.Name = "Value_CarrierCrewCommodities"
        Me.Value_CarrierCrewCommodities.Size = New System.Drawing.Size(225, 31)
        Me.Value_CarrierCrewCommodities.TabIndex = 2466
        Me.Value_CarrierCrewCommodities.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_CarrierCrewCommodities
        '
        Me.PIC_CarrierCrewCommodities.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CarrierCrewCommodities.Image = CType(resources.GetObject("PIC_CarrierCrewCommodities.Image"), System.Drawing.Image)
        Me.PIC_CarrierCrewCommodities.Location = New System.Drawing.Point(1077, 549)
        Me.PIC_CarrierCrewCommodities.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CarrierCrewCommodities.Name = "PIC_CarrierCrewCommodities"
        Me.PIC_CarrierCrewCommodities.Size = New System.Drawing.Size(225, 129)
        Me.PIC_CarrierCrewCommodities.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CarrierCrewCommodities.TabIndex = 2465
        Me.PIC_CarrierCrewCommodities.TabStop = False
        '
        'TXT_CarrierCrewRepair
        '
        Me.TXT_CarrierCrewRepair.AutoEllipsis = True
        Me.TXT_CarrierCrewRepair.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierCrewRepair.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierCrewRepair.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierCrewRepair.Location = New System.Drawing.Point(813, 514)
        Me.TXT_CarrierCrewRepair.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierCrewRepair.Name = "TXT_CarrierCrewRepair"
        Me.TXT_CarrierCrewRepair.Size = New System.Drawing.Size(225, 31)
        Me.TXT_CarrierCrewRepair.TabIndex = 2462
        Me.TXT_CarrierCrewRepair.Text = "REPAIR"
        Me.TXT_CarrierCrewRepair.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierCrewRepair
        '
        Me.Value_CarrierCrewRepair.AutoEllipsis = True
        Me.Value_CarrierCrewRepair.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierCrewRepair.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierCrewRepair.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierCrewRepair.Location = New System.Drawing.Point(813, 685)
        Me.Value_CarrierCrewRepair.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierCrewRepair.Name = "Value_CarrierCrewRepair"
        Me.Value_CarrierCrewRepair.Size = New System.Drawing.Size(225, 31)
        Me.Value_CarrierCrewRepair.TabIndex = 2461
        Me.Value_CarrierCrewRepair.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_CarrierCrewRepair
        '
        Me.PIC_CarrierCrewRepair.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CarrierCrewRepair.Image = CType(resources.GetObject("PIC_CarrierCrewRepair.Image"), System.Drawing.Image)
        Me.PIC_CarrierCrewRepair.Location = New System.Drawing.Point(813, 549)
        Me.PIC_CarrierCrewRepair.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CarrierCrewRepair.Name = "PIC_CarrierCrewRepair"
        Me.PIC_CarrierCrewRepair.Size = New System.Drawing.Size(225, 129)
        Me.PIC_CarrierCrewRepair.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CarrierCrewRepair.TabIndex = 2460
        Me.PIC_CarrierCrewRepair.TabStop = False
        '
        'TXT_CarrierCrewRearm
        '
        Me.TXT_CarrierCrewRearm.AutoEllipsis = True
        Me.TXT_CarrierCrewRearm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierCrewRearm.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierCrewRearm.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierCrewRearm.Location = New System.Drawing.Point(549, 514)
        Me.TXT_CarrierCrewRearm.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierCrewRearm.Name = "TXT_CarrierCrewRearm"
        Me.TXT_CarrierCrewRearm.Size = New System.Drawing.Size(225, 31)
        Me.TXT_CarrierCrewRearm.TabIndex = 2457
        Me.TXT_CarrierCrewRearm.Text = "REARM"
        Me.TXT_CarrierCrewRearm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierCrewRearm
        '
        Me.Value_CarrierCrewRearm.AutoEllipsis = True
        Me.Value_CarrierCrewRearm.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierCrewRearm.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierCrewRearm.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierCrewRearm.Location = New System.Drawing.Point(549, 685)
        Me.Value_CarrierCrewRearm.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierCrewRearm.Name = "Value_CarrierCrewRearm"
        Me.Value_CarrierCrewRearm.Size = New System.Drawing.Size(225, 31)
        Me.Value_CarrierCrewRearm.TabIndex = 2456
        Me.Value_CarrierCrewRearm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_CarrierCrewRearm
        '
        Me.PIC_CarrierCrewRearm.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CarrierCrewRearm.Image = CType(resources.GetObject("PIC_CarrierCrewRearm.Image"), System.Drawing.Image)
        Me.PIC_CarrierCrewRearm.Location = New System.Drawing.Point(549, 549)
        Me.PIC_CarrierCrewRearm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CarrierCrewRearm.Name = "PIC_CarrierCrewRearm"
        Me.PIC_CarrierCrewRearm.Size = New System.Drawing.Size(225, 129)
        Me.PIC_CarrierCrewRearm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CarrierCrewRearm.TabIndex = 2455
        Me.PIC_CarrierCrewRearm.TabStop = False
        '
        'TXT_CarrierCrewRefuel
        '
        Me.TXT_CarrierCrewRefuel.AutoEllipsis = True
        Me.TXT_CarrierCrewRefuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierCrewRefuel.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierCrewRefuel.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierCrewRefuel.Location = New System.Drawing.Point(285, 514)
        Me.TXT_CarrierCrewRefuel.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierCrewRefuel.Name = "TXT_CarrierCrewRefuel"
        Me.TXT_CarrierCrewRefuel.Size = New System.Drawing.Size(225, 31)
        Me.TXT_CarrierCrewRefuel.TabIndex = 2452
        Me.TXT_CarrierCrewRefuel.Text = "REFUEL"
        Me.TXT_CarrierCrewRefuel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierCrewRefuel
        '
        Me.Value_CarrierCrewRefuel.AutoEllipsis = True
        Me.Value_CarrierCrewRefuel.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierCrewRefuel.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierCrewRefuel.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierCrewRefuel.Location = New System.Drawing.Point(285, 685)
        Me.Value_CarrierCrewRefuel.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierCrewRefuel.Name = "Value_CarrierCrewRefuel"
        Me.Value_CarrierCrewRefuel.Size = New System.Drawing.Size(225, 31)
        Me.Value_CarrierCrewRefuel.TabIndex = 2451
        Me.Value_CarrierCrewRefuel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_CarrierCrewRefuel
        '
        Me.PIC_CarrierCrewRefuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CarrierCrewRefuel.Image = CType(resources.GetObject("PIC_CarrierCrewRefuel.Image"), System.Drawing.Image)
        Me.PIC_CarrierCrewRefuel.Location = New System.Drawing.Point(285, 549)
        Me.PIC_CarrierCrewRefuel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CarrierCrewRefuel.Name = "PIC_CarrierCrewRefuel"
        Me.PIC_CarrierCrewRefuel.Size = New System.Drawing.Size(225, 129)
        Me.PIC_CarrierCrewRefuel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CarrierCrewRefuel.TabIndex = 2450
        Me.PIC_CarrierCrewRefuel.TabStop = False
        '
        'TXT_CarrierCrewCaptain
        '
        Me.TXT_CarrierCrewCaptain.AutoEllipsis = True
        Me.TXT_CarrierCrewCaptain.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierCrewCaptain.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierCrewCaptain.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierCrewCaptain.Location = New System.Drawing.Point(21, 514)
        Me.TXT_CarrierCrewCaptain.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierCrewCaptain.Name = "TXT_CarrierCrewCaptain"
        Me.TXT_CarrierCrewCaptain.Size = New System.Drawing.Size(225, 31)
        Me.TXT_CarrierCrewCaptain.TabIndex = 2447
        Me.TXT_CarrierCrewCaptain.Text = "DECK OFFICER"
        Me.TXT_CarrierCrewCaptain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierCrewCaptain
        '
        Me.Value_CarrierCrewCaptain.AutoEllipsis = True
        Me.Value_CarrierCrewCaptain.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierCrewCaptain.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierCrewCaptain.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierCrewCaptain.Location = New System.Drawing.Point(21, 685)
        Me.Value_CarrierCrewCaptain.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierCrewCaptain.Name = "Value_CarrierCrewCaptain"
        Me.Value_CarrierCrewCaptain.Size = New System.Drawing.Size(225, 31)
        Me.Value_CarrierCrewCaptain.TabIndex = 2446
        Me.Value_CarrierCrewCaptain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_CarrierCrewCaptain
        '
        Me.PIC_CarrierCrewCaptain.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CarrierCrewCaptain.Image = CType(resources.GetObject("PIC_CarrierCrewCaptain.Image"), System.Drawing.Image)
        Me.PIC_CarrierCrewCaptain.Location = New System.Drawing.Point(21, 549)
        Me.PIC_CarrierCrewCaptain.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CarrierCrewCaptain.Name = "PIC_CarrierCrewCaptain"
        Me.PIC_CarrierCrewCaptain.Size = New System.Drawing.Size(225, 129)
        Me.PIC_CarrierCrewCaptain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CarrierCrewCaptain.TabIndex = 2445
        Me.PIC_CarrierCrewCaptain.TabStop = False
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label160.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = System.Drawing.Color.Black
        Me.Label160.Location = New System.Drawing.Point(9, 68)
        Me.Label160.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(1833, 5)
        Me.Label160.TabIndex = 2442
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_CarrierSummary
        '
        Me.TXT_CarrierSummary.BackColor = System.Drawing.Color.Black
        Me.TXT_CarrierSummary.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierSummary.ForeColor = System.Drawing.Color.White
        Me.TXT_CarrierSummary.Location = New System.Drawing.Point(14, 28)
        Me.TXT_CarrierSummary.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierSummary.Name = "TXT_CarrierSummary"
        Me.TXT_CarrierSummary.Size = New System.Drawing.Size(1244, 45)
        Me.TXT_CarrierSummary.TabIndex = 2443
        Me.TXT_CarrierSummary.Text = "CURRENT FLEET CARRIER SUMMARY"
        Me.TXT_CarrierSummary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_CarrierName
        '
        Me.Value_CarrierName.AutoEllipsis = True
        Me.Value_CarrierName.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierName.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierName.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierName.Location = New System.Drawing.Point(1268, 85)
        Me.Value_CarrierName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierName.Name = "Value_CarrierName"
        Me.Value_CarrierName.Size = New System.Drawing.Size(562, 31)
        Me.Value_CarrierName.TabIndex = 2441
        Me.Value_CarrierName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_CarrierName
        '
        Me.TXT_CarrierName.AutoEllipsis = True
        Me.TXT_CarrierName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierName.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierName.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierName.Location = New System.Drawing.Point(766, 85)
        Me.TXT_CarrierName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierName.Name = "TXT_CarrierName"
        Me.TXT_CarrierName.Size = New System.Drawing.Size(500, 31)
        Me.TXT_CarrierName.TabIndex = 2440
        Me.TXT_CarrierName.Text = "SHIP NAME / IDENTIFICATION"
        Me.TXT_CarrierName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label165
        '
        Me.Label165.AutoEllipsis = True
        Me.Label165.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label165.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.Color.Black
        Me.Label165.Location = New System.Drawing.Point(766, 169)
        Me.Label165.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(1060, 2)
        Me.Label165.TabIndex = 2439
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.AutoEllipsis = True
        Me.Label166.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label166.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Black
        Me.Label166.Location = New System.Drawing.Point(766, 115)
        Me.Label166.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(1060, 2)
        Me.Label166.TabIndex = 2438
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierDockAccess
        '
        Me.Value_CarrierDockAccess.AutoEllipsis = True
        Me.Value_CarrierDockAccess.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierDockAccess.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierDockAccess.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierDockAccess.Location = New System.Drawing.Point(1268, 138)
        Me.Value_CarrierDockAccess.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierDockAccess.Name = "Value_CarrierDockAccess"
        Me.Value_CarrierDockAccess.Size = New System.Drawing.Size(562, 31)
        Me.Value_CarrierDockAccess.TabIndex = 2437
        Me.Value_CarrierDockAccess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_CarrierDockAccess
        '
        Me.TXT_CarrierDockAccess.AutoEllipsis = True
        Me.TXT_CarrierDockAccess.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierDockAccess.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierDockAccess.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierDockAccess.Location = New System.Drawing.Point(766, 138)
        Me.TXT_CarrierDockAccess.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierDockAccess.Name = "TXT_CarrierDockAccess"
        Me.TXT_CarrierDockAccess.Size = New System.Drawing.Size(500, 31)
        Me.TXT_CarrierDockAccess.TabIndex = 2436
        Me.TXT_CarrierDockAccess.Text = "DOCKING ACCESS"
        Me.TXT_CarrierDockAccess.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label169
        '
        Me.Label169.AutoEllipsis = True
        Me.Label169.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label169.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.ForeColor = System.Drawing.Color.Black
        Me.Label169.Location = New System.Drawing.Point(770, 492)
        Me.Label169.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(1060, 2)
        Me.Label169.TabIndex = 2435
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierDecommission
        '
        Me.Value_CarrierDecommission.AutoEllipsis = True
        Me.Value_CarrierDecommission.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierDecommission.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierDecommission.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierDecommission.Location = New System.Drawing.Point(1269, 462)
        Me.Value_CarrierDecommission.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierDecommission.Name = "Value_CarrierDecommission"
        Me.Value_CarrierDecommission.Size = New System.Drawing.Size(562, 31)
        Me.Value_CarrierDecommission.TabIndex = 2434
        Me.Value_CarrierDecommission.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_CarrierDecommission
        '
        Me.TXT_CarrierDecommission.AutoEllipsis = True
        Me.TXT_CarrierDecommission.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierDecommission.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierDecommission.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierDecommission.Location = New System.Drawing.Point(770, 462)
        Me.TXT_CarrierDecommission.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierDecommission.Name = "TXT_CarrierDecommission"
        Me.TXT_CarrierDecommission.Size = New System.Drawing.Size(500, 31)
        Me.TXT_CarrierDecommission.TabIndex = 2433
        Me.TXT_CarrierDecommission.Text = "PENDING DECOMMISSION"
        Me.TXT_CarrierDecommission.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label187
        '
        Me.Label187.AutoEllipsis = True
        Me.Label187.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label187.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.Black
        Me.Label187.Location = New System.Drawing.Point(770, 438)
        Me.Label187.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(1060, 2)
        Me.Label187.TabIndex = 2432
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierBalance
        '
        Me.Value_CarrierBalance.AutoEllipsis = True
        Me.Value_CarrierBalance.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierBalance.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierBalance.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierBalance.Location = New System.Drawing.Point(1269, 408)
        Me.Value_CarrierBalance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierBalance.Name = "Value_CarrierBalance"
        Me.Value_CarrierBalance.Size = New System.Drawing.Size(562, 31)
        Me.Value_CarrierBalance.TabIndex = 2431
        Me.Value_CarrierBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_CarrierBalance
        '
        Me.TXT_CarrierBalance.AutoEllipsis = True
        Me.TXT_CarrierBalance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierBalance.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierBalance.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierBalance.Location = New System.Drawing.Point(770, 408)
        Me.TXT_CarrierBalance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierBalance.Name = "TXT_CarrierBalance"
        Me.TXT_CarrierBalance.Size = New System.Drawing.Size(500, 31)
        Me.TXT_CarrierBalance.TabIndex = 2430
        Me.TXT_CarrierBalance.Text = "FINANCE BALANCE"
        Me.TXT_CarrierBalance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label191
        '
        Me.Label191.AutoEllipsis = True
        Me.Label191.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label191.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.ForeColor = System.Drawing.Color.Black
        Me.Label191.Location = New System.Drawing.Point(770, 385)
        Me.Label191.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(1060, 2)
        Me.Label191.TabIndex = 2429
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierStorage
        '
        Me.Value_CarrierStorage.AutoEllipsis = True
        Me.Value_CarrierStorage.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierStorage.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierStorage.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierStorage.Location = New System.Drawing.Point(1269, 354)
        Me.Value_CarrierStorage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierStorage.Name = "Value_CarrierStorage"
        Me.Value_CarrierStorage.Size = New System.Drawing.Size(562, 31)
        Me.Value_CarrierStorage.TabIndex = 2428
        Me.Value_CarrierStorage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_CarrierStorage
        '
        Me.TXT_CarrierStorage.AutoEllipsis = True
        Me.TXT_CarrierStorage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierStorage.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierStorage.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierStorage.Location = New System.Drawing.Point(770, 354)
        Me.TXT_CarrierStorage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierStorage.Name = "TXT_CarrierStorage"
        Me.TXT_CarrierStorage.Size = New System.Drawing.Size(500, 31)
        Me.TXT_CarrierStorage.TabIndex = 2427
        Me.TXT_CarrierStorage.Text = "TOTAL STORAGE SPACE"
        Me.TXT_CarrierStorage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_CarrierNotorious
        '
        Me.Value_CarrierNotorious.AutoEllipsis = True
        Me.Value_CarrierNotorious.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierNotorious.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierNotorious.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierNotorious.Location = New System.Drawing.Point(1269, 192)
        Me.Value_CarrierNotorious.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierNotorious.Name = "Value_CarrierNotorious"
        Me.Value_CarrierNotorious.Size = New System.Drawing.Size(562, 31)
        Me.Value_CarrierNotorious.TabIndex = 2426
        Me.Value_CarrierNotorious.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_CarrierNotorious
        '
        Me.TXT_CarrierNotorious.AutoEllipsis = True
        Me.TXT_CarrierNotorious.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierNotorious.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierNotorious.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierNotorious.Location = New System.Drawing.Point(770, 192)
        Me.TXT_CarrierNotorious.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierNotorious.Name = "TXT_CarrierNotorious"
        Me.TXT_CarrierNotorious.Size = New System.Drawing.Size(500, 31)
        Me.TXT_CarrierNotorious.TabIndex = 2425
        Me.TXT_CarrierNotorious.Text = "ALLOW NOTORIOUS"
        Me.TXT_CarrierNotorious.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label200
        '
        Me.Label200.AutoEllipsis = True
        Me.Label200.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label200.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.ForeColor = System.Drawing.Color.Black
        Me.Label200.Location = New System.Drawing.Point(770, 331)
        Me.Label200.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(1060, 2)
        Me.Label200.TabIndex = 2424
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label201
        '
        Me.Label201.AutoEllipsis = True
        Me.Label201.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label201.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.ForeColor = System.Drawing.Color.Black
        Me.Label201.Location = New System.Drawing.Point(770, 277)
        Me.Label201.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(1060, 2)
        Me.Label201.TabIndex = 2423
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierJumpRange
        '
        Me.Value_CarrierJumpRange.AutoEllipsis = True
        Me.Value_CarrierJumpRange.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierJumpRange.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierJumpRange.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierJumpRange.Location = New System.Drawing.Point(1269, 300)
        Me.Value_CarrierJumpRange.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierJumpRange.Name = "Value_CarrierJumpRange"
        Me.Value_CarrierJumpRange.Size = New System.Drawing.Size(562, 31)
        Me.Value_CarrierJumpRange.TabIndex = 2422
        Me.Value_CarrierJumpRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label203
        '
        Me.Label203.AutoEllipsis = True
        Me.Label203.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label203.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.ForeColor = System.Drawing.Color.Black
        Me.Label203.Location = New System.Drawing.Point(770, 223)
        Me.Label203.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(1060, 2)
        Me.Label203.TabIndex = 2421
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Carrier
        '
        Me.PIC_Carrier.BackColor = System.Drawing.Color.Black
        Me.PIC_Carrier.Image = CType(resources.GetObject("PIC_Carrier.Image"), System.Drawing.Image)
        Me.PIC_Carrier.Location = New System.Drawing.Point(21, 85)
        Me.PIC_Carrier.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Carrier.Name = "PIC_Carrier"
        Me.PIC_Carrier.Size = New System.Drawing.Size(730, 409)
        Me.PIC_Carrier.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC_Carrier.TabIndex = 2420
        Me.PIC_Carrier.TabStop = False
        '
        'TXT_CarrierJumpRange
        '
        Me.TXT_CarrierJumpRange.AutoEllipsis = True
        Me.TXT_CarrierJumpRange.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierJumpRange.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierJumpRange.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierJumpRange.Location = New System.Drawing.Point(770, 300)
        Me.TXT_CarrierJumpRange.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierJumpRange.Name = "TXT_CarrierJumpRange"
        Me.TXT_CarrierJumpRange.Size = New System.Drawing.Size(500, 31)
        Me.TXT_CarrierJumpRange.TabIndex = 2417
        Me.TXT_CarrierJumpRange.Text = "JUMP RANGE CURRENT / MAXIMUM"
        Me.TXT_CarrierJumpRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_CarrierFuel
        '
        Me.Value_CarrierFuel.AutoEllipsis = True
        Me.Value_CarrierFuel.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierFuel.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierFuel.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierFuel.Location = New System.Drawing.Point(1269, 246)
        Me.Value_CarrierFuel.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierFuel.Name = "Value_CarrierFuel"
        Me.Value_CarrierFuel.Size = New System.Drawing.Size(562, 31)
        Me.Value_CarrierFuel.TabIndex = 2419
        Me.Value_CarrierFuel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_CarrierFuel
        '
        Me.TXT_CarrierFuel.AutoEllipsis = True
        Me.TXT_CarrierFuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierFuel.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierFuel.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierFuel.Location = New System.Drawing.Point(770, 246)
        Me.TXT_CarrierFuel.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierFuel.Name = "TXT_CarrierFuel"
        Me.TXT_CarrierFuel.Size = New System.Drawing.Size(500, 31)
        Me.TXT_CarrierFuel.TabIndex = 2418
        Me.TXT_CarrierFuel.Text = "FUEL LEVEL"
        Me.TXT_CarrierFuel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_FleetCarrier
        '
        Me.BTN_FleetCarrier.BackColor = System.Drawing.Color.Black
        Me.BTN_FleetCarrier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_FleetCarrier.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_FleetCarrier.ForeColor = System.Drawing.Color.White
        Me.BTN_FleetCarrier.Location = New System.Drawing.Point(18, 762)
        Me.BTN_FleetCarrier.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_FleetCarrier.Name = "BTN_FleetCarrier"
        Me.BTN_FleetCarrier.Size = New System.Drawing.Size(299, 85)
        Me.BTN_FleetCarrier.TabIndex = 2177
        Me.BTN_FleetCarrier.Text = "FLEET CARRIER"
        Me.BTN_FleetCarrier.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Personal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Purple
        Me.ClientSize = New System.Drawing.Size(2202, 1066)
        Me.Controls.Add(Me.FRM_Missions)
        Me.Controls.Add(Me.FRM_Credits)
        Me.Controls.Add(Me.FRM_Hangar)
        Me.Controls.Add(Me.BTN_FleetCarrier)
        Me.Controls.Add(Me.FRM_FleetCarrier)
        Me.Controls.Add(Me.FRM_ShipSummary)
        Me.Controls.Add(Me.FRM_HiredCrew)
        Me.Controls.Add(Me.FRM_Statistics)
        Me.Controls.Add(Me.FRM_Commander)
        Me.Controls.Add(Me.FRM_Bounties)
        Me.Controls.Add(Me.FRM_Notes)
        Me.Controls.Add(Me.BTN_Statistics)
        Me.Controls.Add(Me.BTN_Bounties)
        Me.Controls.Add(Me.BTN_Notes)
        Me.Controls.Add(Me.BTN_Hanger)
        Me.Controls.Add(Me.BTN_Missions)
        Me.Controls.Add(Me.BTN_CreditBalance)
        Me.Controls.Add(Me.BTN_HiredCrew)
        Me.Controls.Add(Me.BTN_CurrentShip)
        Me.Controls.Add(Me.BTN_Commander)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.Panel_info)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.Personal_Border)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Panel_Personal"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Tag = "1468; 693"
        Me.Text = "Panel_Personal"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Purple
        Me.FRM_Credits.ResumeLayout(False)
        Me.FRM_Credits.PerformLayout()
        Me.FRM_Missions.ResumeLayout(False)
        Me.FRM_Missions.PerformLayout()
        CType(Me.PIC_Wait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTR_Scan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissIcon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissIcon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTR_Mine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTR_Pass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTR_Resc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTR_Skim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTR_Ass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTR_Base, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTR_Char, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTR_Coll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTR_Cour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTR_Deliv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTR_Ill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTR_Merc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissIcon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Trash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Notes.ResumeLayout(False)
        Me.FRM_Notes.PerformLayout()
        Me.FRM_Hangar.ResumeLayout(False)
        CType(Me.BTN_SetDestination, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HG_ShipPic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HG_ShipPic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HG_ShipPic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HG_ShipPic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HG_ShipPic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Commander.ResumeLayout(False)
        CType(Me.IMG_Player, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Statistics.ResumeLayout(False)
        Me.FRM_HiredCrew.ResumeLayout(False)
        Me.FRM_HiredCrew.PerformLayout()
        CType(Me.BTN_CrewHireFire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CrewStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CrewWage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CrewFaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CrewRank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CrewPower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Crew6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Crew5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Crew4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Crew3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CrewPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Crew2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Crew1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_ShipSummary.ResumeLayout(False)
        Me.FRM_ShipSummary.PerformLayout()
        CType(Me.BTN_EditMass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_EditFuel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_EditCargo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_EditRanges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_PIC_Aim4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_PIC_Aim3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_PIC_Aim2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_PIC_Aim1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_PIC_Type4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_PIC_Type3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_PIC_Type2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_PIC_Type1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShipPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Bounties.ResumeLayout(False)
        CType(Me.Bounties_SetDest13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bounties_SetDest12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bounties_SetDest11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bounties_SetDest10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bounties_SetDest9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bounties_SetDest8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bounties_SetDest7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bounties_SetDest6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bounties_SetDest5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bounties_SetDest4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bounties_SetDest3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bounties_SetDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bounties_SetDest1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_FleetCarrier.ResumeLayout(False)
        CType(Me.PIC_CarrierCrewFuel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CarrierCrewOutfitting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CarrierCrewExploration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CarrierCrewShipyard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CarrierCrewVoucher, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CarrierCrewBlackmarket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CarrierCrewCommodities, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CarrierCrewRepair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CarrierCrewRearm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CarrierCrewRefuel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CarrierCrewCaptain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Carrier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


#End Region
End Class
