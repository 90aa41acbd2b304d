Partial Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.Value_Pad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Pad.Name = "Value_Pad"
        Me.Value_Pad.Size = New System.Drawing.Size(219, 22)
        Me.Value_Pad.TabIndex = 1682
        Me.Value_Pad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label69.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(12, 354)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(750, 2)
        Me.Label69.TabIndex = 1679
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ShipType
        '
        Me.Value_ShipType.BackColor = System.Drawing.Color.Black
        Me.Value_ShipType.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipType.ForeColor = System.Drawing.Color.White
        Me.Value_ShipType.Location = New System.Drawing.Point(476, 328)
        Me.Value_ShipType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ShipType.Name = "Value_ShipType"
        Me.Value_ShipType.Size = New System.Drawing.Size(285, 29)
        Me.Value_ShipType.TabIndex = 1680
        Me.Value_ShipType.Text = "DIAMONDBACK EXPLORER"
        Me.Value_ShipType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_CurrentShip
        '
        Me.TXT_CurrentShip.BackColor = System.Drawing.Color.Black
        Me.TXT_CurrentShip.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CurrentShip.ForeColor = System.Drawing.Color.White
        Me.TXT_CurrentShip.Location = New System.Drawing.Point(11, 328)
        Me.TXT_CurrentShip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CurrentShip.Name = "TXT_CurrentShip"
        Me.TXT_CurrentShip.Size = New System.Drawing.Size(291, 29)
        Me.TXT_CurrentShip.TabIndex = 1678
        Me.TXT_CurrentShip.Text = "CURRENT SHIP"
        Me.TXT_CurrentShip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FuelStorage
        '
        Me.TXT_FuelStorage.AutoEllipsis = True
        Me.TXT_FuelStorage.BackColor = System.Drawing.Color.Black
        Me.TXT_FuelStorage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FuelStorage.ForeColor = System.Drawing.Color.White
        Me.TXT_FuelStorage.Location = New System.Drawing.Point(12, 452)
        Me.TXT_FuelStorage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FuelStorage.Name = "TXT_FuelStorage"
        Me.TXT_FuelStorage.Size = New System.Drawing.Size(237, 22)
        Me.TXT_FuelStorage.TabIndex = 1676
        Me.TXT_FuelStorage.Text = "FUEL CAPACITY"
        Me.TXT_FuelStorage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Cargo
        '
        Me.TXT_Cargo.AutoEllipsis = True
        Me.TXT_Cargo.BackColor = System.Drawing.Color.Black
        Me.TXT_Cargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Cargo.ForeColor = System.Drawing.Color.White
        Me.TXT_Cargo.Location = New System.Drawing.Point(12, 392)
        Me.TXT_Cargo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Cargo.Name = "TXT_Cargo"
        Me.TXT_Cargo.Size = New System.Drawing.Size(237, 22)
        Me.TXT_Cargo.TabIndex = 1672
        Me.TXT_Cargo.Text = "MAX. CARGO"
        Me.TXT_Cargo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Size
        '
        Me.TXT_Size.AutoEllipsis = True
        Me.TXT_Size.BackColor = System.Drawing.Color.Black
        Me.TXT_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Size.ForeColor = System.Drawing.Color.White
        Me.TXT_Size.Location = New System.Drawing.Point(12, 362)
        Me.TXT_Size.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Size.Name = "TXT_Size"
        Me.TXT_Size.Size = New System.Drawing.Size(237, 22)
        Me.TXT_Size.TabIndex = 1674
        Me.TXT_Size.Text = "SHIP SIZE"
        Me.TXT_Size.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ShipSize
        '
        Me.Value_ShipSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_ShipSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_ShipSize.Location = New System.Drawing.Point(266, 362)
        Me.Value_ShipSize.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ShipSize.Name = "Value_ShipSize"
        Me.Value_ShipSize.Size = New System.Drawing.Size(219, 22)
        Me.Value_ShipSize.TabIndex = 1675
        Me.Value_ShipSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_CargoSize
        '
        Me.Value_CargoSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CargoSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CargoSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_CargoSize.Location = New System.Drawing.Point(266, 392)
        Me.Value_CargoSize.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_CargoSize.Name = "Value_CargoSize"
        Me.Value_CargoSize.Size = New System.Drawing.Size(219, 22)
        Me.Value_CargoSize.TabIndex = 1673
        Me.Value_CargoSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShipPic
        '
        Me.ShipPic.BackColor = System.Drawing.Color.Black
        Me.ShipPic.Location = New System.Drawing.Point(518, 359)
        Me.ShipPic.Name = "ShipPic"
        Me.ShipPic.Size = New System.Drawing.Size(244, 145)
        Me.ShipPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ShipPic.TabIndex = 1671
        Me.ShipPic.TabStop = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(12, 42)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(750, 2)
        Me.Label17.TabIndex = 1615
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_CmdrGroup
        '
        Me.TXT_CmdrGroup.BackColor = System.Drawing.Color.Black
        Me.TXT_CmdrGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CmdrGroup.ForeColor = System.Drawing.Color.White
        Me.TXT_CmdrGroup.Location = New System.Drawing.Point(461, 16)
        Me.TXT_CmdrGroup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CmdrGroup.Name = "TXT_CmdrGroup"
        Me.TXT_CmdrGroup.Size = New System.Drawing.Size(301, 29)
        Me.TXT_CmdrGroup.TabIndex = 1670
        Me.TXT_CmdrGroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_ExplorerBar
        '
        Me.Value_ExplorerBar.BackColor = System.Drawing.Color.Cyan
        Me.Value_ExplorerBar.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ExplorerBar.ForeColor = System.Drawing.Color.Black
        Me.Value_ExplorerBar.Location = New System.Drawing.Point(85, 278)
        Me.Value_ExplorerBar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ExplorerBar.Name = "Value_ExplorerBar"
        Me.Value_ExplorerBar.Size = New System.Drawing.Size(0, 5)
        Me.Value_ExplorerBar.TabIndex = 1632
        Me.Value_ExplorerBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ExplorerBarMax
        '
        Me.Value_ExplorerBarMax.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Value_ExplorerBarMax.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ExplorerBarMax.ForeColor = System.Drawing.Color.Black
        Me.Value_ExplorerBarMax.Location = New System.Drawing.Point(85, 278)
        Me.Value_ExplorerBarMax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ExplorerBarMax.Name = "Value_ExplorerBarMax"
        Me.Value_ExplorerBarMax.Size = New System.Drawing.Size(400, 5)
        Me.Value_ExplorerBarMax.TabIndex = 1631
        Me.Value_ExplorerBarMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueP_ExplorerRank
        '
        Me.ValueP_ExplorerRank.BackColor = System.Drawing.Color.Black
        Me.ValueP_ExplorerRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueP_ExplorerRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValueP_ExplorerRank.Location = New System.Drawing.Point(28, 267)
        Me.ValueP_ExplorerRank.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ValueP_ExplorerRank.Name = "ValueP_ExplorerRank"
        Me.ValueP_ExplorerRank.Size = New System.Drawing.Size(56, 25)
        Me.ValueP_ExplorerRank.TabIndex = 1630
        Me.ValueP_ExplorerRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ExplorerRank
        '
        Me.Value_ExplorerRank.BackColor = System.Drawing.Color.Black
        Me.Value_ExplorerRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ExplorerRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_ExplorerRank.Location = New System.Drawing.Point(28, 242)
        Me.Value_ExplorerRank.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ExplorerRank.Name = "Value_ExplorerRank"
        Me.Value_ExplorerRank.Size = New System.Drawing.Size(457, 25)
        Me.Value_ExplorerRank.TabIndex = 1629
        Me.Value_ExplorerRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_ExplorerRank
        '
        Me.TXT_ExplorerRank.BackColor = System.Drawing.Color.Black
        Me.TXT_ExplorerRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ExplorerRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ExplorerRank.Location = New System.Drawing.Point(28, 217)
        Me.TXT_ExplorerRank.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ExplorerRank.Name = "TXT_ExplorerRank"
        Me.TXT_ExplorerRank.Size = New System.Drawing.Size(257, 25)
        Me.TXT_ExplorerRank.TabIndex = 1628
        Me.TXT_ExplorerRank.Text = "EXPLORER RANK"
        Me.TXT_ExplorerRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TradeBar
        '
        Me.Value_TradeBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_TradeBar.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TradeBar.ForeColor = System.Drawing.Color.Black
        Me.Value_TradeBar.Location = New System.Drawing.Point(85, 193)
        Me.Value_TradeBar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TradeBar.Name = "Value_TradeBar"
        Me.Value_TradeBar.Size = New System.Drawing.Size(0, 5)
        Me.Value_TradeBar.TabIndex = 1627
        Me.Value_TradeBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TradeBarMax
        '
        Me.Value_TradeBarMax.BackColor = System.Drawing.Color.Gray
        Me.Value_TradeBarMax.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TradeBarMax.ForeColor = System.Drawing.Color.Black
        Me.Value_TradeBarMax.Location = New System.Drawing.Point(85, 193)
        Me.Value_TradeBarMax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TradeBarMax.Name = "Value_TradeBarMax"
        Me.Value_TradeBarMax.Size = New System.Drawing.Size(400, 5)
        Me.Value_TradeBarMax.TabIndex = 1626
        Me.Value_TradeBarMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueP_TradeRank
        '
        Me.ValueP_TradeRank.BackColor = System.Drawing.Color.Black
        Me.ValueP_TradeRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueP_TradeRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValueP_TradeRank.Location = New System.Drawing.Point(28, 182)
        Me.ValueP_TradeRank.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ValueP_TradeRank.Name = "ValueP_TradeRank"
        Me.ValueP_TradeRank.Size = New System.Drawing.Size(56, 25)
        Me.ValueP_TradeRank.TabIndex = 1625
        Me.ValueP_TradeRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TradeRank
        '
        Me.Value_TradeRank.BackColor = System.Drawing.Color.Black
        Me.Value_TradeRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TradeRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_TradeRank.Location = New System.Drawing.Point(28, 157)
        Me.Value_TradeRank.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TradeRank.Name = "Value_TradeRank"
        Me.Value_TradeRank.Size = New System.Drawing.Size(457, 25)
        Me.Value_TradeRank.TabIndex = 1624
        Me.Value_TradeRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_TradeRank
        '
        Me.TXT_TradeRank.BackColor = System.Drawing.Color.Black
        Me.TXT_TradeRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TradeRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TradeRank.Location = New System.Drawing.Point(28, 132)
        Me.TXT_TradeRank.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TradeRank.Name = "TXT_TradeRank"
        Me.TXT_TradeRank.Size = New System.Drawing.Size(257, 25)
        Me.TXT_TradeRank.TabIndex = 1623
        Me.TXT_TradeRank.Text = "TRADE RANK"
        Me.TXT_TradeRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_CombatBar
        '
        Me.Value_CombatBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_CombatBar.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CombatBar.ForeColor = System.Drawing.Color.Black
        Me.Value_CombatBar.Location = New System.Drawing.Point(85, 109)
        Me.Value_CombatBar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_CombatBar.Name = "Value_CombatBar"
        Me.Value_CombatBar.Size = New System.Drawing.Size(0, 5)
        Me.Value_CombatBar.TabIndex = 1622
        Me.Value_CombatBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CombatBarMax
        '
        Me.Value_CombatBarMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CombatBarMax.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CombatBarMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_CombatBarMax.Location = New System.Drawing.Point(85, 109)
        Me.Value_CombatBarMax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_CombatBarMax.Name = "Value_CombatBarMax"
        Me.Value_CombatBarMax.Size = New System.Drawing.Size(400, 5)
        Me.Value_CombatBarMax.TabIndex = 1621
        Me.Value_CombatBarMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueP_CombatRank
        '
        Me.ValueP_CombatRank.BackColor = System.Drawing.Color.Black
        Me.ValueP_CombatRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueP_CombatRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValueP_CombatRank.Location = New System.Drawing.Point(28, 98)
        Me.ValueP_CombatRank.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ValueP_CombatRank.Name = "ValueP_CombatRank"
        Me.ValueP_CombatRank.Size = New System.Drawing.Size(56, 25)
        Me.ValueP_CombatRank.TabIndex = 1620
        Me.ValueP_CombatRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_CommaderName
        '
        Me.TXT_CommaderName.BackColor = System.Drawing.Color.Black
        Me.TXT_CommaderName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CommaderName.ForeColor = System.Drawing.Color.White
        Me.TXT_CommaderName.Location = New System.Drawing.Point(11, 16)
        Me.TXT_CommaderName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CommaderName.Name = "TXT_CommaderName"
        Me.TXT_CommaderName.Size = New System.Drawing.Size(451, 29)
        Me.TXT_CommaderName.TabIndex = 1619
        Me.TXT_CommaderName.Text = "CMDR NAME"
        Me.TXT_CommaderName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_CombatRank
        '
        Me.Value_CombatRank.BackColor = System.Drawing.Color.Black
        Me.Value_CombatRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CombatRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_CombatRank.Location = New System.Drawing.Point(28, 73)
        Me.Value_CombatRank.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_CombatRank.Name = "Value_CombatRank"
        Me.Value_CombatRank.Size = New System.Drawing.Size(457, 25)
        Me.Value_CombatRank.TabIndex = 1618
        Me.Value_CombatRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_CombatRank
        '
        Me.TXT_CombatRank.BackColor = System.Drawing.Color.Black
        Me.TXT_CombatRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CombatRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CombatRank.Location = New System.Drawing.Point(28, 48)
        Me.TXT_CombatRank.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CombatRank.Name = "TXT_CombatRank"
        Me.TXT_CombatRank.Size = New System.Drawing.Size(257, 25)
        Me.TXT_CombatRank.TabIndex = 1617
        Me.TXT_CombatRank.Text = "COMBAT RANK"
        Me.TXT_CombatRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IMG_Player
        '
        Me.IMG_Player.BackColor = System.Drawing.Color.Black
        Me.IMG_Player.Location = New System.Drawing.Point(518, 48)
        Me.IMG_Player.Name = "IMG_Player"
        Me.IMG_Player.Size = New System.Drawing.Size(244, 244)
        Me.IMG_Player.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG_Player.TabIndex = 1616
        Me.IMG_Player.TabStop = False
        '
        'FRM_Databases
        '
        Me.FRM_Databases.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Databases.Controls.Add(Me.STA_Explorations)
        Me.FRM_Databases.Controls.Add(Me.ENT_Explorations)
        Me.FRM_Databases.Controls.Add(Me.TXT_ExplorationsFile)
        Me.FRM_Databases.Controls.Add(Me.CHK_Explorations)
        Me.FRM_Databases.Controls.Add(Me.TXT_Explorations)
        Me.FRM_Databases.Controls.Add(Me.STA_Routes)
        Me.FRM_Databases.Controls.Add(Me.ENT_Routes)
        Me.FRM_Databases.Controls.Add(Me.TXT_RoutesFolder)
        Me.FRM_Databases.Controls.Add(Me.CHK_Routes)
        Me.FRM_Databases.Controls.Add(Me.STA_CartoPics)
        Me.FRM_Databases.Controls.Add(Me.ENT_CartoPics)
        Me.FRM_Databases.Controls.Add(Me.TXT_CartoPicsFolder)
        Me.FRM_Databases.Controls.Add(Me.CHK_CartoPics)
        Me.FRM_Databases.Controls.Add(Me.STA_Backups)
        Me.FRM_Databases.Controls.Add(Me.ENT_Backups)
        Me.FRM_Databases.Controls.Add(Me.TXT_BackupsFolder)
        Me.FRM_Databases.Controls.Add(Me.CHK_Backups)
        Me.FRM_Databases.Controls.Add(Me.Label38)
        Me.FRM_Databases.Controls.Add(Me.Label39)
        Me.FRM_Databases.Controls.Add(Me.Label37)
        Me.FRM_Databases.Controls.Add(Me.Label36)
        Me.FRM_Databases.Controls.Add(Me.BTN_Delete)
        Me.FRM_Databases.Controls.Add(Me.BTN_Restore)
        Me.FRM_Databases.Controls.Add(Me.BTN_Create)
        Me.FRM_Databases.Controls.Add(Me.STA_History)
        Me.FRM_Databases.Controls.Add(Me.ENT_History)
        Me.FRM_Databases.Controls.Add(Me.TXT_HistoryFile)
        Me.FRM_Databases.Controls.Add(Me.CHK_History)
        Me.FRM_Databases.Controls.Add(Me.STA_Missions)
        Me.FRM_Databases.Controls.Add(Me.ENT_Missions)
        Me.FRM_Databases.Controls.Add(Me.TXT_MissionsFile)
        Me.FRM_Databases.Controls.Add(Me.CHK_Missions)
        Me.FRM_Databases.Controls.Add(Me.STA_Factions)
        Me.FRM_Databases.Controls.Add(Me.ENT_Factions)
        Me.FRM_Databases.Controls.Add(Me.TXT_FactionsFile)
        Me.FRM_Databases.Controls.Add(Me.STA_Cartography)
        Me.FRM_Databases.Controls.Add(Me.ENT_Cartography)
        Me.FRM_Databases.Controls.Add(Me.TXT_CartographyFile)
        Me.FRM_Databases.Controls.Add(Me.CHK_Factions)
        Me.FRM_Databases.Controls.Add(Me.CHK_Cartography)
        Me.FRM_Databases.Controls.Add(Me.DB_indicator)
        Me.FRM_Databases.Controls.Add(Me.STA_Panel)
        Me.FRM_Databases.Controls.Add(Me.ENT_Panel)
        Me.FRM_Databases.Controls.Add(Me.TXT_PanelFile)
        Me.FRM_Databases.Controls.Add(Me.STA_Wares)
        Me.FRM_Databases.Controls.Add(Me.STA_Bookmarks)
        Me.FRM_Databases.Controls.Add(Me.ENT_Wares)
        Me.FRM_Databases.Controls.Add(Me.ENT_Bookmarks)
        Me.FRM_Databases.Controls.Add(Me.TXT_WaresFile)
        Me.FRM_Databases.Controls.Add(Me.TXT_BookmarksFile)
        Me.FRM_Databases.Controls.Add(Me.CHK_Panel)
        Me.FRM_Databases.Controls.Add(Me.CHK_Bookmarks)
        Me.FRM_Databases.Controls.Add(Me.CHK_Wares)
        Me.FRM_Databases.Controls.Add(Me.STA_Cmdrs)
        Me.FRM_Databases.Controls.Add(Me.ENT_Cmdrs)
        Me.FRM_Databases.Controls.Add(Me.TXT_CmdrsFile)
        Me.FRM_Databases.Controls.Add(Me.STA_Logbook)
        Me.FRM_Databases.Controls.Add(Me.ENT_Logbook)
        Me.FRM_Databases.Controls.Add(Me.TXT_LogbookFile)
        Me.FRM_Databases.Controls.Add(Me.CHK_Cmdrs)
        Me.FRM_Databases.Controls.Add(Me.CHK_Logbook)
        Me.FRM_Databases.Controls.Add(Me.STA_Locations)
        Me.FRM_Databases.Controls.Add(Me.STA_UMarkets)
        Me.FRM_Databases.Controls.Add(Me.ENT_Locations)
        Me.FRM_Databases.Controls.Add(Me.ENT_UMarkets)
        Me.FRM_Databases.Controls.Add(Me.TXT_LocationsFile)
        Me.FRM_Databases.Controls.Add(Me.TXT_UMarketsFile)
        Me.FRM_Databases.Controls.Add(Me.STA_Markets)
        Me.FRM_Databases.Controls.Add(Me.CHK_UMarkets)
        Me.FRM_Databases.Controls.Add(Me.CHK_Locations)
        Me.FRM_Databases.Controls.Add(Me.STA_Stars)
        Me.FRM_Databases.Controls.Add(Me.Label29)
        Me.FRM_Databases.Controls.Add(Me.Label12)
        Me.FRM_Databases.Controls.Add(Me.ENT_Markets)
        Me.FRM_Databases.Controls.Add(Me.ENT_Stars)
        Me.FRM_Databases.Controls.Add(Me.Label22)
        Me.FRM_Databases.Controls.Add(Me.Label18)
        Me.FRM_Databases.Controls.Add(Me.CHK_Stars)
        Me.FRM_Databases.Controls.Add(Me.CHK_Markets)
        Me.FRM_Databases.Controls.Add(Me.CHK_All)
        Me.FRM_Databases.Controls.Add(Me.TXT_Database)
        Me.FRM_Databases.Controls.Add(Me.TXT_MarketsFile)
        Me.FRM_Databases.Controls.Add(Me.TXT_StarsFile)
        Me.FRM_Databases.Controls.Add(Me.BTN_Repair)
        Me.FRM_Databases.Controls.Add(Me.BTN_Verify)
        Me.FRM_Databases.Controls.Add(Me.BTN_Reset)
        Me.FRM_Databases.Controls.Add(Me.BTN_Transfer)
        Me.FRM_Databases.Controls.Add(Me.TXT_Routes)
        Me.FRM_Databases.Controls.Add(Me.TXT_CartoPics)
        Me.FRM_Databases.Controls.Add(Me.TXT_Backups)
        Me.FRM_Databases.Controls.Add(Me.TXT_History)
        Me.FRM_Databases.Controls.Add(Me.TXT_Missions)
        Me.FRM_Databases.Controls.Add(Me.TXT_Factions)
        Me.FRM_Databases.Controls.Add(Me.TXT_Cartography)
        Me.FRM_Databases.Controls.Add(Me.TXT_Panel)
        Me.FRM_Databases.Controls.Add(Me.TXT_Wares)
        Me.FRM_Databases.Controls.Add(Me.TXT_Bookmarks)
        Me.FRM_Databases.Controls.Add(Me.TXT_Cmdrs)
        Me.FRM_Databases.Controls.Add(Me.TXT_Logbook)
        Me.FRM_Databases.Controls.Add(Me.TXT_Locations)
        Me.FRM_Databases.Controls.Add(Me.TXT_UMarkets)
        Me.FRM_Databases.Controls.Add(Me.TXT_Markets)
        Me.FRM_Databases.Controls.Add(Me.TXT_Stars)
        Me.FRM_Databases.Location = New System.Drawing.Point(231, 34)
        Me.FRM_Databases.Name = "FRM_Databases"
        Me.FRM_Databases.Size = New System.Drawing.Size(778, 711)
        Me.FRM_Databases.TabIndex = 1420
        '
        'STA_Explorations
        '
        Me.STA_Explorations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Explorations.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Explorations.ForeColor = System.Drawing.Color.Lime
        Me.STA_Explorations.Location = New System.Drawing.Point(621, 457)
        Me.STA_Explorations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Explorations.Name = "STA_Explorations"
        Me.STA_Explorations.Size = New System.Drawing.Size(150, 20)
        Me.STA_Explorations.TabIndex = 1582
        Me.STA_Explorations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ENT_Explorations
        '
        Me.ENT_Explorations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Explorations.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Explorations.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Explorations.Location = New System.Drawing.Point(494, 457)
        Me.ENT_Explorations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Explorations.Name = "ENT_Explorations"
        Me.ENT_Explorations.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Explorations.TabIndex = 1581
        Me.ENT_Explorations.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ExplorationsFile
        '
        Me.TXT_ExplorationsFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_ExplorationsFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ExplorationsFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ExplorationsFile.Location = New System.Drawing.Point(268, 457)
        Me.TXT_ExplorationsFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ExplorationsFile.Name = "TXT_ExplorationsFile"
        Me.TXT_ExplorationsFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_ExplorationsFile.TabIndex = 1580
        Me.TXT_ExplorationsFile.Text = "VELRELIN_EXPLORATIONS.DB"
        Me.TXT_ExplorationsFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHK_Explorations
        '
        Me.CHK_Explorations.BackColor = System.Drawing.Color.Black
        Me.CHK_Explorations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Explorations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Explorations.ForeColor = System.Drawing.Color.Black
        Me.CHK_Explorations.Location = New System.Drawing.Point(13, 457)
        Me.CHK_Explorations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Explorations.Name = "CHK_Explorations"
        Me.CHK_Explorations.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Explorations.TabIndex = 1578
        Me.CHK_Explorations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Explorations
        '
        Me.TXT_Explorations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Explorations.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Explorations.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Explorations.Location = New System.Drawing.Point(41, 457)
        Me.TXT_Explorations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Explorations.Name = "TXT_Explorations"
        Me.TXT_Explorations.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Explorations.TabIndex = 1579
        Me.TXT_Explorations.Text = "EXPLORATIONS"
        Me.TXT_Explorations.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STA_Routes
        '
        Me.STA_Routes.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Routes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Routes.ForeColor = System.Drawing.Color.Lime
        Me.STA_Routes.Location = New System.Drawing.Point(621, 532)
        Me.STA_Routes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Routes.Name = "STA_Routes"
        Me.STA_Routes.Size = New System.Drawing.Size(150, 20)
        Me.STA_Routes.TabIndex = 1577
        Me.STA_Routes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ENT_Routes
        '
        Me.ENT_Routes.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Routes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Routes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Routes.Location = New System.Drawing.Point(494, 532)
        Me.ENT_Routes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Routes.Name = "ENT_Routes"
        Me.ENT_Routes.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Routes.TabIndex = 1576
        Me.ENT_Routes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_RoutesFolder
        '
        Me.TXT_RoutesFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_RoutesFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RoutesFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_RoutesFolder.Location = New System.Drawing.Point(268, 532)
        Me.TXT_RoutesFolder.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_RoutesFolder.Name = "TXT_RoutesFolder"
        Me.TXT_RoutesFolder.Size = New System.Drawing.Size(218, 20)
        Me.TXT_RoutesFolder.TabIndex = 1575
        Me.TXT_RoutesFolder.Text = "\ROUTES\*"
        Me.TXT_RoutesFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHK_Routes
        '
        Me.CHK_Routes.BackColor = System.Drawing.Color.Black
        Me.CHK_Routes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Routes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Routes.ForeColor = System.Drawing.Color.Black
        Me.CHK_Routes.Location = New System.Drawing.Point(13, 532)
        Me.CHK_Routes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Routes.Name = "CHK_Routes"
        Me.CHK_Routes.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Routes.TabIndex = 1573
        Me.CHK_Routes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STA_CartoPics
        '
        Me.STA_CartoPics.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_CartoPics.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_CartoPics.ForeColor = System.Drawing.Color.Lime
        Me.STA_CartoPics.Location = New System.Drawing.Point(621, 507)
        Me.STA_CartoPics.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_CartoPics.Name = "STA_CartoPics"
        Me.STA_CartoPics.Size = New System.Drawing.Size(150, 20)
        Me.STA_CartoPics.TabIndex = 1572
        Me.STA_CartoPics.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ENT_CartoPics
        '
        Me.ENT_CartoPics.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_CartoPics.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_CartoPics.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_CartoPics.Location = New System.Drawing.Point(494, 507)
        Me.ENT_CartoPics.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_CartoPics.Name = "ENT_CartoPics"
        Me.ENT_CartoPics.Size = New System.Drawing.Size(119, 20)
        Me.ENT_CartoPics.TabIndex = 1571
        Me.ENT_CartoPics.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_CartoPicsFolder
        '
        Me.TXT_CartoPicsFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_CartoPicsFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CartoPicsFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CartoPicsFolder.Location = New System.Drawing.Point(268, 507)
        Me.TXT_CartoPicsFolder.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CartoPicsFolder.Name = "TXT_CartoPicsFolder"
        Me.TXT_CartoPicsFolder.Size = New System.Drawing.Size(218, 20)
        Me.TXT_CartoPicsFolder.TabIndex = 1570
        Me.TXT_CartoPicsFolder.Text = "\CARTOGRAPHY\*"
        Me.TXT_CartoPicsFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHK_CartoPics
        '
        Me.CHK_CartoPics.BackColor = System.Drawing.Color.Black
        Me.CHK_CartoPics.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_CartoPics.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_CartoPics.ForeColor = System.Drawing.Color.Black
        Me.CHK_CartoPics.Location = New System.Drawing.Point(13, 507)
        Me.CHK_CartoPics.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_CartoPics.Name = "CHK_CartoPics"
        Me.CHK_CartoPics.Size = New System.Drawing.Size(20, 20)
        Me.CHK_CartoPics.TabIndex = 1568
        Me.CHK_CartoPics.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STA_Backups
        '
        Me.STA_Backups.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Backups.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Backups.ForeColor = System.Drawing.Color.Lime
        Me.STA_Backups.Location = New System.Drawing.Point(621, 482)
        Me.STA_Backups.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Backups.Name = "STA_Backups"
        Me.STA_Backups.Size = New System.Drawing.Size(150, 20)
        Me.STA_Backups.TabIndex = 1567
        Me.STA_Backups.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ENT_Backups
        '
        Me.ENT_Backups.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Backups.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Backups.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Backups.Location = New System.Drawing.Point(494, 482)
        Me.ENT_Backups.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Backups.Name = "ENT_Backups"
        Me.ENT_Backups.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Backups.TabIndex = 1566
        Me.ENT_Backups.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_BackupsFolder
        '
        Me.TXT_BackupsFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_BackupsFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BackupsFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BackupsFolder.Location = New System.Drawing.Point(268, 482)
        Me.TXT_BackupsFolder.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_BackupsFolder.Name = "TXT_BackupsFolder"
        Me.TXT_BackupsFolder.Size = New System.Drawing.Size(218, 20)
        Me.TXT_BackupsFolder.TabIndex = 1565
        Me.TXT_BackupsFolder.Text = "\BACKUP\*"
        Me.TXT_BackupsFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHK_Backups
        '
        Me.CHK_Backups.BackColor = System.Drawing.Color.Black
        Me.CHK_Backups.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Backups.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Backups.ForeColor = System.Drawing.Color.Black
        Me.CHK_Backups.Location = New System.Drawing.Point(13, 482)
        Me.CHK_Backups.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Backups.Name = "CHK_Backups"
        Me.CHK_Backups.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Backups.TabIndex = 1563
        Me.CHK_Backups.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(7, 645)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(764, 2)
        Me.Label38.TabIndex = 1561
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Black
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(7, 621)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(764, 20)
        Me.Label39.TabIndex = 1562
        Me.Label39.Text = "DATABASE BACKUP"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(7, 38)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(764, 2)
        Me.Label37.TabIndex = 1559
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Black
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(7, 14)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(764, 20)
        Me.Label36.TabIndex = 1560
        Me.Label36.Text = "DATABASE OVERVIEW AND OPERATIONS"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Delete
        '
        Me.BTN_Delete.BackColor = System.Drawing.Color.Black
        Me.BTN_Delete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Delete.ForeColor = System.Drawing.Color.White
        Me.BTN_Delete.Location = New System.Drawing.Point(526, 653)
        Me.BTN_Delete.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Delete.Name = "BTN_Delete"
        Me.BTN_Delete.Size = New System.Drawing.Size(245, 25)
        Me.BTN_Delete.TabIndex = 1558
        Me.BTN_Delete.Text = "DELETE"
        Me.BTN_Delete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Restore
        '
        Me.BTN_Restore.BackColor = System.Drawing.Color.Black
        Me.BTN_Restore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Restore.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Restore.ForeColor = System.Drawing.Color.White
        Me.BTN_Restore.Location = New System.Drawing.Point(267, 653)
        Me.BTN_Restore.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Restore.Name = "BTN_Restore"
        Me.BTN_Restore.Size = New System.Drawing.Size(245, 25)
        Me.BTN_Restore.TabIndex = 1555
        Me.BTN_Restore.Text = "RESTORE"
        Me.BTN_Restore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Create
        '
        Me.BTN_Create.BackColor = System.Drawing.Color.Black
        Me.BTN_Create.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Create.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Create.ForeColor = System.Drawing.Color.White
        Me.BTN_Create.Location = New System.Drawing.Point(7, 653)
        Me.BTN_Create.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Create.Name = "BTN_Create"
        Me.BTN_Create.Size = New System.Drawing.Size(245, 25)
        Me.BTN_Create.TabIndex = 1554
        Me.BTN_Create.Text = "CREATE"
        Me.BTN_Create.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STA_History
        '
        Me.STA_History.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_History.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_History.ForeColor = System.Drawing.Color.Lime
        Me.STA_History.Location = New System.Drawing.Point(621, 432)
        Me.STA_History.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_History.Name = "STA_History"
        Me.STA_History.Size = New System.Drawing.Size(150, 20)
        Me.STA_History.TabIndex = 1548
        Me.STA_History.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ENT_History
        '
        Me.ENT_History.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_History.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_History.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_History.Location = New System.Drawing.Point(494, 432)
        Me.ENT_History.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_History.Name = "ENT_History"
        Me.ENT_History.Size = New System.Drawing.Size(119, 20)
        Me.ENT_History.TabIndex = 1547
        Me.ENT_History.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HistoryFile
        '
        Me.TXT_HistoryFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_HistoryFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HistoryFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HistoryFile.Location = New System.Drawing.Point(268, 432)
        Me.TXT_HistoryFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HistoryFile.Name = "TXT_HistoryFile"
        Me.TXT_HistoryFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_HistoryFile.TabIndex = 1546
        Me.TXT_HistoryFile.Text = "VELRELIN_HISTORY.DB"
        Me.TXT_HistoryFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHK_History
        '
        Me.CHK_History.BackColor = System.Drawing.Color.Black
        Me.CHK_History.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_History.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_History.ForeColor = System.Drawing.Color.Black
        Me.CHK_History.Location = New System.Drawing.Point(13, 432)
        Me.CHK_History.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_History.Name = "CHK_History"
        Me.CHK_History.Size = New System.Drawing.Size(20, 20)
        Me.CHK_History.TabIndex = 1544
        Me.CHK_History.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STA_Missions
        '
        Me.STA_Missions.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Missions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Missions.ForeColor = System.Drawing.Color.Lime
        Me.STA_Missions.Location = New System.Drawing.Point(621, 407)
        Me.STA_Missions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Missions.Name = "STA_Missions"
        Me.STA_Missions.Size = New System.Drawing.Size(150, 20)
        Me.STA_Missions.TabIndex = 1543
        Me.STA_Missions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ENT_Missions
        '
        Me.ENT_Missions.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Missions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Missions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Missions.Location = New System.Drawing.Point(494, 407)
        Me.ENT_Missions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Missions.Name = "ENT_Missions"
        Me.ENT_Missions.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Missions.TabIndex = 1542
        Me.ENT_Missions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_MissionsFile
        '
        Me.TXT_MissionsFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_MissionsFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MissionsFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MissionsFile.Location = New System.Drawing.Point(268, 407)
        Me.TXT_MissionsFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MissionsFile.Name = "TXT_MissionsFile"
        Me.TXT_MissionsFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_MissionsFile.TabIndex = 1541
        Me.TXT_MissionsFile.Text = "VELRELIN_MISSIONS.DB"
        Me.TXT_MissionsFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHK_Missions
        '
        Me.CHK_Missions.BackColor = System.Drawing.Color.Black
        Me.CHK_Missions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Missions.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Missions.ForeColor = System.Drawing.Color.Black
        Me.CHK_Missions.Location = New System.Drawing.Point(13, 407)
        Me.CHK_Missions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Missions.Name = "CHK_Missions"
        Me.CHK_Missions.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Missions.TabIndex = 1539
        Me.CHK_Missions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STA_Factions
        '
        Me.STA_Factions.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Factions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Factions.ForeColor = System.Drawing.Color.Lime
        Me.STA_Factions.Location = New System.Drawing.Point(621, 357)
        Me.STA_Factions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Factions.Name = "STA_Factions"
        Me.STA_Factions.Size = New System.Drawing.Size(150, 20)
        Me.STA_Factions.TabIndex = 1538
        Me.STA_Factions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ENT_Factions
        '
        Me.ENT_Factions.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Factions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Factions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Factions.Location = New System.Drawing.Point(494, 357)
        Me.ENT_Factions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Factions.Name = "ENT_Factions"
        Me.ENT_Factions.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Factions.TabIndex = 1537
        Me.ENT_Factions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_FactionsFile
        '
        Me.TXT_FactionsFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_FactionsFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FactionsFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FactionsFile.Location = New System.Drawing.Point(268, 357)
        Me.TXT_FactionsFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FactionsFile.Name = "TXT_FactionsFile"
        Me.TXT_FactionsFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_FactionsFile.TabIndex = 1536
        Me.TXT_FactionsFile.Text = "VELRELIN_FACTIONS.DB"
        Me.TXT_FactionsFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STA_Cartography
        '
        Me.STA_Cartography.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Cartography.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Cartography.ForeColor = System.Drawing.Color.Lime
        Me.STA_Cartography.Location = New System.Drawing.Point(621, 157)
        Me.STA_Cartography.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Cartography.Name = "STA_Cartography"
        Me.STA_Cartography.Size = New System.Drawing.Size(150, 20)
        Me.STA_Cartography.TabIndex = 1535
        Me.STA_Cartography.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ENT_Cartography
        '
        Me.ENT_Cartography.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Cartography.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Cartography.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Cartography.Location = New System.Drawing.Point(494, 157)
        Me.ENT_Cartography.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Cartography.Name = "ENT_Cartography"
        Me.ENT_Cartography.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Cartography.TabIndex = 1534
        Me.ENT_Cartography.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_CartographyFile
        '
        Me.TXT_CartographyFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_CartographyFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CartographyFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CartographyFile.Location = New System.Drawing.Point(268, 157)
        Me.TXT_CartographyFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CartographyFile.Name = "TXT_CartographyFile"
        Me.TXT_CartographyFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_CartographyFile.TabIndex = 1533
        Me.TXT_CartographyFile.Text = "VELRELIN_CARTOGRAPHY.DB"
        Me.TXT_CartographyFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHK_Factions
        '
        Me.CHK_Factions.BackColor = System.Drawing.Color.Black
        Me.CHK_Factions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Factions.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Factions.ForeColor = System.Drawing.Color.Black
        Me.CHK_Factions.Location = New System.Drawing.Point(13, 357)
        Me.CHK_Factions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Factions.Name = "CHK_Factions"
        Me.CHK_Factions.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Factions.TabIndex = 1531
        Me.CHK_Factions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CHK_Cartography
        '
        Me.CHK_Cartography.BackColor = System.Drawing.Color.Black
        Me.CHK_Cartography.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Cartography.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Cartography.ForeColor = System.Drawing.Color.Black
        Me.CHK_Cartography.Location = New System.Drawing.Point(13, 157)
        Me.CHK_Cartography.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Cartography.Name = "CHK_Cartography"
        Me.CHK_Cartography.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Cartography.TabIndex = 1530
        Me.CHK_Cartography.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DB_indicator
        '
        Me.DB_indicator.BackColor = System.Drawing.Color.Black
    End Sub

End Class
