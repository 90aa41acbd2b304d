Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.Value_CombatBarMax.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CombatBarMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_CombatBarMax.Location = New System.Drawing.Point(93, 135)
        Me.Value_CombatBarMax.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CombatBarMax.Name = "Value_CombatBarMax"
        Me.Value_CombatBarMax.Size = New System.Drawing.Size(964, 8)
        Me.Value_CombatBarMax.TabIndex = 1558
        Me.Value_CombatBarMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueP_CombatRank
        '
        Me.ValueP_CombatRank.BackColor = System.Drawing.Color.Black
        Me.ValueP_CombatRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueP_CombatRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValueP_CombatRank.Location = New System.Drawing.Point(8, 118)
        Me.ValueP_CombatRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ValueP_CombatRank.Name = "ValueP_CombatRank"
        Me.ValueP_CombatRank.Size = New System.Drawing.Size(84, 38)
        Me.ValueP_CombatRank.TabIndex = 1557
        Me.ValueP_CombatRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_CommaderName
        '
        Me.TXT_CommaderName.BackColor = System.Drawing.Color.Black
        Me.TXT_CommaderName.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CommaderName.ForeColor = System.Drawing.Color.White
        Me.TXT_CommaderName.Location = New System.Drawing.Point(6, 8)
        Me.TXT_CommaderName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CommaderName.Name = "TXT_CommaderName"
        Me.TXT_CommaderName.Size = New System.Drawing.Size(676, 45)
        Me.TXT_CommaderName.TabIndex = 1556
        Me.TXT_CommaderName.Text = "CMDR NAME"
        Me.TXT_CommaderName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_CombatRank
        '
        Me.Value_CombatRank.BackColor = System.Drawing.Color.Black
        Me.Value_CombatRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CombatRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_CombatRank.Location = New System.Drawing.Point(8, 86)
        Me.Value_CombatRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CombatRank.Name = "Value_CombatRank"
        Me.Value_CombatRank.Size = New System.Drawing.Size(1050, 31)
        Me.Value_CombatRank.TabIndex = 1555
        Me.Value_CombatRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_CombatRank
        '
        Me.TXT_CombatRank.BackColor = System.Drawing.Color.Black
        Me.TXT_CombatRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CombatRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CombatRank.Location = New System.Drawing.Point(8, 57)
        Me.TXT_CombatRank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CombatRank.Name = "TXT_CombatRank"
        Me.TXT_CombatRank.Size = New System.Drawing.Size(386, 31)
        Me.TXT_CombatRank.TabIndex = 1554
        Me.TXT_CombatRank.Text = "COMBAT RANK"
        Me.TXT_CombatRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Commander
        '
        Me.BTN_Commander.BackColor = System.Drawing.Color.Black
        Me.BTN_Commander.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Commander.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Commander.ForeColor = System.Drawing.Color.White
        Me.BTN_Commander.Location = New System.Drawing.Point(18, 62)
        Me.BTN_Commander.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Commander.Name = "BTN_Commander"
        Me.BTN_Commander.Size = New System.Drawing.Size(299, 85)
        Me.BTN_Commander.TabIndex = 1312
        Me.BTN_Commander.Text = "COMMANDER"
        Me.BTN_Commander.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Control
        '
        Me.BTN_Control.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Control.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Control.ForeColor = System.Drawing.Color.Black
        Me.BTN_Control.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Control.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(224, 28)
        Me.BTN_Control.TabIndex = 1311
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_info
        '
        Me.Panel_info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_info.ForeColor = System.Drawing.Color.Black
        Me.Panel_info.Location = New System.Drawing.Point(951, 0)
        Me.Panel_info.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Panel_info.Name = "Panel_info"
        Me.Panel_info.Size = New System.Drawing.Size(299, 28)
        Me.Panel_info.TabIndex = 1308
        Me.Panel_info.Text = "PERSONAL"
        Me.Panel_info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Hide
        '
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(1977, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(224, 28)
        Me.BTN_Hide.TabIndex = 1309
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Personal_Border
        '
        Me.Personal_Border.BackColor = System.Drawing.Color.Black
        Me.Personal_Border.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Personal_Border.Location = New System.Drawing.Point(0, 29)
        Me.Personal_Border.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Personal_Border.Name = "Personal_Border"
        Me.Personal_Border.Size = New System.Drawing.Size(2201, 1036)
        Me.Personal_Border.TabIndex = 1310
        '
        'BTN_CurrentShip
        '
        Me.BTN_CurrentShip.BackColor = System.Drawing.Color.Black
        Me.BTN_CurrentShip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_CurrentShip.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CurrentShip.ForeColor = System.Drawing.Color.White
        Me.BTN_CurrentShip.Location = New System.Drawing.Point(18, 262)
        Me.BTN_CurrentShip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_CurrentShip.Name = "BTN_CurrentShip"
        Me.BTN_CurrentShip.Size = New System.Drawing.Size(299, 85)
        Me.BTN_CurrentShip.TabIndex = 1314
        Me.BTN_CurrentShip.Text = "CURRENT SHIP"
        Me.BTN_CurrentShip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_HiredCrew
        '
        Me.BTN_HiredCrew.BackColor = System.Drawing.Color.Black
        Me.BTN_HiredCrew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_HiredCrew.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_HiredCrew.ForeColor = System.Drawing.Color.White
        Me.BTN_HiredCrew.Location = New System.Drawing.Point(18, 362)
        Me.BTN_HiredCrew.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_HiredCrew.Name = "BTN_HiredCrew"
        Me.BTN_HiredCrew.Size = New System.Drawing.Size(299, 85)
        Me.BTN_HiredCrew.TabIndex = 1315
        Me.BTN_HiredCrew.Text = "HIRED CREW"
        Me.BTN_HiredCrew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_CreditBalance
        '
        Me.BTN_CreditBalance.BackColor = System.Drawing.Color.Black
        Me.BTN_CreditBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_CreditBalance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CreditBalance.ForeColor = System.Drawing.Color.White
        Me.BTN_CreditBalance.Location = New System.Drawing.Point(18, 462)
        Me.BTN_CreditBalance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_CreditBalance.Name = "BTN_CreditBalance"
        Me.BTN_CreditBalance.Size = New System.Drawing.Size(299, 85)
        Me.BTN_CreditBalance.TabIndex = 1316
        Me.BTN_CreditBalance.Text = "CREDIT BALANCE"
        Me.BTN_CreditBalance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Missions
        '
        Me.BTN_Missions.BackColor = System.Drawing.Color.Black
        Me.BTN_Missions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Missions.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Missions.ForeColor = System.Drawing.Color.White
        Me.BTN_Missions.Location = New System.Drawing.Point(18, 562)
        Me.BTN_Missions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Missions.Name = "BTN_Missions"
        Me.BTN_Missions.Size = New System.Drawing.Size(299, 85)
        Me.BTN_Missions.TabIndex = 1317
        Me.BTN_Missions.Text = "MISSIONS"
        Me.BTN_Missions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Hanger
        '
        Me.BTN_Hanger.BackColor = System.Drawing.Color.Black
        Me.BTN_Hanger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hanger.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hanger.ForeColor = System.Drawing.Color.White
        Me.BTN_Hanger.Location = New System.Drawing.Point(18, 862)
        Me.BTN_Hanger.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Hanger.Name = "BTN_Hanger"
        Me.BTN_Hanger.Size = New System.Drawing.Size(299, 85)
        Me.BTN_Hanger.TabIndex = 1318
        Me.BTN_Hanger.Text = "HANGAR"
        Me.BTN_Hanger.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Notes
        '
        Me.BTN_Notes.BackColor = System.Drawing.Color.Black
        Me.BTN_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Notes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Notes.ForeColor = System.Drawing.Color.White
        Me.BTN_Notes.Location = New System.Drawing.Point(18, 962)
        Me.BTN_Notes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Notes.Name = "BTN_Notes"
        Me.BTN_Notes.Size = New System.Drawing.Size(299, 87)
        Me.BTN_Notes.TabIndex = 1319
        Me.BTN_Notes.Text = "NOTES"
        Me.BTN_Notes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Bounty
        '
        Me.Value_Bounty.BackColor = System.Drawing.Color.Black
        Me.Value_Bounty.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Bounty.ForeColor = System.Drawing.Color.White
        Me.Value_Bounty.Location = New System.Drawing.Point(306, 95)
        Me.Value_Bounty.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Bounty.Name = "Value_Bounty"
        Me.Value_Bounty.Size = New System.Drawing.Size(292, 31)
        Me.Value_Bounty.TabIndex = 1560
        Me.Value_Bounty.Text = "0"
        Me.Value_Bounty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Mission
        '
        Me.Value_Mission.BackColor = System.Drawing.Color.Black
        Me.Value_Mission.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Mission.ForeColor = System.Drawing.Color.White
        Me.Value_Mission.Location = New System.Drawing.Point(306, 142)
        Me.Value_Mission.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Mission.Name = "Value_Mission"
        Me.Value_Mission.Size = New System.Drawing.Size(292, 31)
        Me.Value_Mission.TabIndex = 1561
        Me.Value_Mission.Text = "0"
        Me.Value_Mission.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Bounty
        '
        Me.TXT_Bounty.AutoEllipsis = True
        Me.TXT_Bounty.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Bounty.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Bounty.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Bounty.ForeColor = System.Drawing.Color.Black
        Me.TXT_Bounty.Location = New System.Drawing.Point(14, 95)
        Me.TXT_Bounty.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Bounty.Name = "TXT_Bounty"
        Me.TXT_Bounty.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Bounty.TabIndex = 1572
        Me.TXT_Bounty.Text = "BOUNTY"
        Me.TXT_Bounty.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Exploration
        '
        Me.Value_Exploration.BackColor = System.Drawing.Color.Black
        Me.Value_Exploration.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Exploration.ForeColor = System.Drawing.Color.White
        Me.Value_Exploration.Location = New System.Drawing.Point(306, 188)
        Me.Value_Exploration.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Exploration.Name = "Value_Exploration"
        Me.Value_Exploration.Size = New System.Drawing.Size(292, 31)
        Me.Value_Exploration.TabIndex = 1562
        Me.Value_Exploration.Text = "0"
        Me.Value_Exploration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Trade
        '
        Me.Value_Trade.BackColor = System.Drawing.Color.Black
        Me.Value_Trade.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Trade.ForeColor = System.Drawing.Color.White
        Me.Value_Trade.Location = New System.Drawing.Point(306, 234)
        Me.Value_Trade.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Trade.Name = "Value_Trade"
        Me.Value_Trade.Size = New System.Drawing.Size(292, 31)
        Me.Value_Trade.TabIndex = 1563
        Me.Value_Trade.Text = "0"
        Me.Value_Trade.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Mission
        '
        Me.TXT_Mission.AutoEllipsis = True
        Me.TXT_Mission.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Mission.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Mission.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Mission.ForeColor = System.Drawing.Color.Black
        Me.TXT_Mission.Location = New System.Drawing.Point(14, 142)
        Me.TXT_Mission.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Mission.Name = "TXT_Mission"
        Me.TXT_Mission.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Mission.TabIndex = 1573
        Me.TXT_Mission.Text = "MISSION"
        Me.TXT_Mission.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_CombatZone
        '
        Me.Value_CombatZone.BackColor = System.Drawing.Color.Black
        Me.Value_CombatZone.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CombatZone.ForeColor = System.Drawing.Color.White
        Me.Value_CombatZone.Location = New System.Drawing.Point(306, 280)
        Me.Value_CombatZone.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CombatZone.Name = "Value_CombatZone"
        Me.Value_CombatZone.Size = New System.Drawing.Size(292, 31)
        Me.Value_CombatZone.TabIndex = 1564
        Me.Value_CombatZone.Text = "0"
        Me.Value_CombatZone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Smuggling
        '
        Me.Value_Smuggling.BackColor = System.Drawing.Color.Black
        Me.Value_Smuggling.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Smuggling.ForeColor = System.Drawing.Color.White
        Me.Value_Smuggling.Location = New System.Drawing.Point(306, 326)
        Me.Value_Smuggling.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Smuggling.Name = "Value_Smuggling"
        Me.Value_Smuggling.Size = New System.Drawing.Size(292, 31)
        Me.Value_Smuggling.TabIndex = 1565
        Me.Value_Smuggling.Text = "0"
        Me.Value_Smuggling.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Exploration
        '
        Me.TXT_Exploration.AutoEllipsis = True
        Me.TXT_Exploration.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Exploration.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Exploration.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Exploration.ForeColor = System.Drawing.Color.Black
        Me.TXT_Exploration.Location = New System.Drawing.Point(14, 188)
        Me.TXT_Exploration.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Exploration.Name = "TXT_Exploration"
        Me.TXT_Exploration.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Exploration.TabIndex = 1574
        Me.TXT_Exploration.Text = "EXPLORATION"
        Me.TXT_Exploration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Trade
        '
        Me.TXT_Trade.AutoEllipsis = True
        Me.TXT_Trade.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Trade.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Trade.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Trade.ForeColor = System.Drawing.Color.Black
        Me.TXT_Trade.Location = New System.Drawing.Point(14, 234)
        Me.TXT_Trade.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Trade.Name = "TXT_Trade"
        Me.TXT_Trade.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Trade.TabIndex = 1575
        Me.TXT_Trade.Text = "TRADE"
        Me.TXT_Trade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_CombatZone
        '
        Me.TXT_CombatZone.AutoEllipsis = True
        Me.TXT_CombatZone.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CombatZone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_CombatZone.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CombatZone.ForeColor = System.Drawing.Color.Black
        Me.TXT_CombatZone.Location = New System.Drawing.Point(14, 280)
        Me.TXT_CombatZone.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CombatZone.Name = "TXT_CombatZone"
        Me.TXT_CombatZone.Size = New System.Drawing.Size(292, 31)
        Me.TXT_CombatZone.TabIndex = 1576
        Me.TXT_CombatZone.Text = "COMBAT ZONE"
        Me.TXT_CombatZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Smuggling
        '
        Me.TXT_Smuggling.AutoEllipsis = True
        Me.TXT_Smuggling.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Smuggling.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Smuggling.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Smuggling.ForeColor = System.Drawing.Color.Black
        Me.TXT_Smuggling.Location = New System.Drawing.Point(14, 326)
        Me.TXT_Smuggling.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Smuggling.Name = "TXT_Smuggling"
        Me.TXT_Smuggling.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Smuggling.TabIndex = 1577
        Me.TXT_Smuggling.Text = "SMUGGLING"
        Me.TXT_Smuggling.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Revenues
        '
        Me.TXT_Revenues.BackColor = System.Drawing.Color.Black
        Me.TXT_Revenues.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Revenues.ForeColor = System.Drawing.Color.White
        Me.TXT_Revenues.Location = New System.Drawing.Point(14, 37)
        Me.TXT_Revenues.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Revenues.Name = "TXT_Revenues"
        Me.TXT_Revenues.Size = New System.Drawing.Size(585, 45)
        Me.TXT_Revenues.TabIndex = 1578
        Me.TXT_Revenues.Text = "REVENUES"
        Me.TXT_Revenues.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Powerplay
        '
        Me.Value_Powerplay.BackColor = System.Drawing.Color.Black
        Me.Value_Powerplay.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Powerplay.ForeColor = System.Drawing.Color.White
        Me.Value_Powerplay.Location = New System.Drawing.Point(306, 372)
        Me.Value_Powerplay.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Powerplay.Name = "Value_Powerplay"
        Me.Value_Powerplay.Size = New System.Drawing.Size(292, 31)
        Me.Value_Powerplay.TabIndex = 1596
        Me.Value_Powerplay.Text = "0"
        Me.Value_Powerplay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Powerplay
        '
        Me.TXT_Powerplay.AutoEllipsis = True
        Me.TXT_Powerplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Powerplay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Powerplay.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Powerplay.ForeColor = System.Drawing.Color.Black
        Me.TXT_Powerplay.Location = New System.Drawing.Point(14, 372)
        Me.TXT_Powerplay.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Powerplay.Name = "TXT_Powerplay"
        Me.TXT_Powerplay.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Powerplay.TabIndex = 1598
        Me.TXT_Powerplay.Text = "POWERPLAY"
        Me.TXT_Powerplay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Revs
        '
        Me.Value_Revs.BackColor = System.Drawing.Color.Black
        Me.Value_Revs.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Revs.ForeColor = System.Drawing.Color.White
        Me.Value_Revs.Location = New System.Drawing.Point(1534, 225)
        Me.Value_Revs.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Revs.Name = "Value_Revs"
        Me.Value_Revs.Size = New System.Drawing.Size(292, 31)
        Me.Value_Revs.TabIndex = 1559
        Me.Value_Revs.Text = "0"
        Me.Value_Revs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Revs
        '
        Me.TXT_Revs.AutoEllipsis = True
        Me.TXT_Revs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Revs.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Revs.ForeColor = System.Drawing.Color.Black
        Me.TXT_Revs.Location = New System.Drawing.Point(1242, 225)
        Me.TXT_Revs.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Revs.Name = "TXT_Revs"
        Me.TXT_Revs.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Revs.TabIndex = 1551
        Me.TXT_Revs.Text = "REVENUES"
        Me.TXT_Revs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Exps
        '
        Me.Value_Exps.BackColor = System.Drawing.Color.Black
        Me.Value_Exps.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Exps.ForeColor = System.Drawing.Color.White
        Me.Value_Exps.Location = New System.Drawing.Point(1534, 271)
        Me.Value_Exps.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Exps.Name = "Value_Exps"
        Me.Value_Exps.Size = New System.Drawing.Size(292, 31)
        Me.Value_Exps.TabIndex = 1602
        Me.Value_Exps.Text = "0"
        Me.Value_Exps.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Exps
        '
        Me.TXT_Exps.AutoEllipsis = True
        Me.TXT_Exps.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Exps.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Exps.ForeColor = System.Drawing.Color.Black
        Me.TXT_Exps.Location = New System.Drawing.Point(1242, 271)
        Me.TXT_Exps.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Exps.Name = "TXT_Exps"
        Me.TXT_Exps.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Exps.TabIndex = 1601
        Me.TXT_Exps.Text = "EXPENSES"
        Me.TXT_Exps.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Cash
        '
        Me.Value_Cash.BackColor = System.Drawing.Color.Black
        Me.Value_Cash.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Cash.ForeColor = System.Drawing.Color.White
        Me.Value_Cash.Location = New System.Drawing.Point(1534, 409)
        Me.Value_Cash.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Cash.Name = "Value_Cash"
        Me.Value_Cash.Size = New System.Drawing.Size(292, 31)
        Me.Value_Cash.TabIndex = 1605
        Me.Value_Cash.Text = "0"
        Me.Value_Cash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label78.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(14, 78)
        Me.Label78.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(585, 3)
        Me.Label78.TabIndex = 1558
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Cash
        '
        Me.TXT_Cash.AutoEllipsis = True
        Me.TXT_Cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Cash.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Cash.ForeColor = System.Drawing.Color.Black
        Me.TXT_Cash.Location = New System.Drawing.Point(1242, 409)
        Me.TXT_Cash.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Cash.Name = "TXT_Cash"
        Me.TXT_Cash.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Cash.TabIndex = 1604
        Me.TXT_Cash.Text = "CASH"
        Me.TXT_Cash.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Balance
        '
        Me.TXT_Balance.BackColor = System.Drawing.Color.Black
        Me.TXT_Balance.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Balance.ForeColor = System.Drawing.Color.White
        Me.TXT_Balance.Location = New System.Drawing.Point(1242, 351)
        Me.TXT_Balance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Balance.Name = "TXT_Balance"
        Me.TXT_Balance.Size = New System.Drawing.Size(585, 45)
        Me.TXT_Balance.TabIndex = 1608
        Me.TXT_Balance.Text = "BALANCE"
        Me.TXT_Balance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_pHour
        '
        Me.Value_pHour.BackColor = System.Drawing.Color.Black
        Me.Value_pHour.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_pHour.ForeColor = System.Drawing.Color.White
        Me.Value_pHour.Location = New System.Drawing.Point(1534, 455)
        Me.Value_pHour.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_pHour.Name = "Value_pHour"
        Me.Value_pHour.Size = New System.Drawing.Size(292, 31)
        Me.Value_pHour.TabIndex = 1610
        Me.Value_pHour.Text = "0"
        Me.Value_pHour.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_pHour
        '
        Me.TXT_pHour.AutoEllipsis = True
        Me.TXT_pHour.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_pHour.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_pHour.ForeColor = System.Drawing.Color.Black
        Me.TXT_pHour.Location = New System.Drawing.Point(1242, 455)
        Me.TXT_pHour.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_pHour.Name = "TXT_pHour"
        Me.TXT_pHour.Size = New System.Drawing.Size(292, 31)
        Me.TXT_pHour.TabIndex = 1609
        Me.TXT_pHour.Text = "PER HOUR"
        Me.TXT_pHour.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Shipyard
        '
        Me.TXT_Shipyard.AutoEllipsis = True
        Me.TXT_Shipyard.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Shipyard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Shipyard.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Shipyard.ForeColor = System.Drawing.Color.Black
        Me.TXT_Shipyard.Location = New System.Drawing.Point(618, 95)
        Me.TXT_Shipyard.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Shipyard.Name = "TXT_Shipyard"
        Me.TXT_Shipyard.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Shipyard.TabIndex = 1552
        Me.TXT_Shipyard.Text = "SHIPYARD"
        Me.TXT_Shipyard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Module
        '
        Me.TXT_Module.AutoEllipsis = True
        Me.TXT_Module.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Module.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Module.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Module.ForeColor = System.Drawing.Color.Black
        Me.TXT_Module.Location = New System.Drawing.Point(618, 142)
        Me.TXT_Module.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Module.Name = "TXT_Module"
        Me.TXT_Module.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Module.TabIndex = 1553
        Me.TXT_Module.Text = "MODULE"
        Me.TXT_Module.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Restock
        '
        Me.TXT_Restock.AutoEllipsis = True
        Me.TXT_Restock.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Restock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Restock.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Restock.ForeColor = System.Drawing.Color.Black
        Me.TXT_Restock.Location = New System.Drawing.Point(618, 188)
        Me.TXT_Restock.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Restock.Name = "TXT_Restock"
        Me.TXT_Restock.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Restock.TabIndex = 1554
        Me.TXT_Restock.Text = "RESTOCK"
        Me.TXT_Restock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Repair
        '
        Me.TXT_Repair.AutoEllipsis = True
        Me.TXT_Repair.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Repair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Repair.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Repair.ForeColor = System.Drawing.Color.Black
        Me.TXT_Repair.Location = New System.Drawing.Point(618, 234)
        Me.TXT_Repair.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Repair.Name = "TXT_Repair"
        Me.TXT_Repair.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Repair.TabIndex = 1555
        Me.TXT_Repair.Text = "REPAIR"
        Me.TXT_Repair.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Refuel
        '
        Me.TXT_Refuel.AutoEllipsis = True
        Me.TXT_Refuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Refuel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Refuel.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Refuel.ForeColor = System.Drawing.Color.Black
        Me.TXT_Refuel.Location = New System.Drawing.Point(618, 280)
        Me.TXT_Refuel.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Refuel.Name = "TXT_Refuel"
        Me.TXT_Refuel.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Refuel.TabIndex = 1556
        Me.TXT_Refuel.Text = "REFUEL"
        Me.TXT_Refuel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Fine
        '
        Me.TXT_Fine.AutoEllipsis = True
        Me.TXT_Fine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Fine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Fine.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Fine.ForeColor = System.Drawing.Color.Black
        Me.TXT_Fine.Location = New System.Drawing.Point(618, 326)
        Me.TXT_Fine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Fine.Name = "TXT_Fine"
        Me.TXT_Fine.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Fine.TabIndex = 1557
        Me.TXT_Fine.Text = "FINE"
        Me.TXT_Fine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Expenses
        '
        Me.TXT_Expenses.BackColor = System.Drawing.Color.Black
        Me.TXT_Expenses.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Expenses.ForeColor = System.Drawing.Color.White
        Me.TXT_Expenses.Location = New System.Drawing.Point(618, 37)
        Me.TXT_Expenses.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Expenses.Name = "TXT_Expenses"
        Me.TXT_Expenses.Size = New System.Drawing.Size(585, 45)
        Me.TXT_Expenses.TabIndex = 1580
        Me.TXT_Expenses.Text = "EXPENSES"
        Me.TXT_Expenses.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Shipyard
        '
        Me.Value_Shipyard.BackColor = System.Drawing.Color.Black
        Me.Value_Shipyard.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Shipyard.ForeColor = System.Drawing.Color.White
        Me.Value_Shipyard.Location = New System.Drawing.Point(910, 95)
        Me.Value_Shipyard.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Shipyard.Name = "Value_Shipyard"
        Me.Value_Shipyard.Size = New System.Drawing.Size(292, 31)
        Me.Value_Shipyard.TabIndex = 1581
        Me.Value_Shipyard.Text = "0"
        Me.Value_Shipyard.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Module
        '
        Me.Value_Module.BackColor = System.Drawing.Color.Black
        Me.Value_Module.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Module.ForeColor = System.Drawing.Color.White
        Me.Value_Module.Location = New System.Drawing.Point(910, 142)
        Me.Value_Module.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Module.Name = "Value_Module"
        Me.Value_Module.Size = New System.Drawing.Size(292, 31)
        Me.Value_Module.TabIndex = 1582
        Me.Value_Module.Text = "0"
        Me.Value_Module.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Restock
        '
        Me.Value_Restock.BackColor = System.Drawing.Color.Black
        Me.Value_Restock.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Restock.ForeColor = System.Drawing.Color.White
        Me.Value_Restock.Location = New System.Drawing.Point(910, 188)
        Me.Value_Restock.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Restock.Name = "Value_Restock"
        Me.Value_Restock.Size = New System.Drawing.Size(292, 31)
        Me.Value_Restock.TabIndex = 1583
        Me.Value_Restock.Text = "0"
        Me.Value_Restock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Repair
        '
        Me.Value_Repair.BackColor = System.Drawing.Color.Black
        Me.Value_Repair.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Repair.ForeColor = System.Drawing.Color.White
        Me.Value_Repair.Location = New System.Drawing.Point(910, 234)
        Me.Value_Repair.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Repair.Name = "Value_Repair"
        Me.Value_Repair.Size = New System.Drawing.Size(292, 31)
        Me.Value_Repair.TabIndex = 1584
        Me.Value_Repair.Text = "0"
        Me.Value_Repair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Refuel
        '
        Me.Value_Refuel.BackColor = System.Drawing.Color.Black
        Me.Value_Refuel.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Refuel.ForeColor = System.Drawing.Color.White
        Me.Value_Refuel.Location = New System.Drawing.Point(910, 280)
        Me.Value_Refuel.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Refuel.Name = "Value_Refuel"
        Me.Value_Refuel.Size = New System.Drawing.Size(292, 31)
        Me.Value_Refuel.TabIndex = 1585
        Me.Value_Refuel.Text = "0"
        Me.Value_Refuel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Fine
        '
        Me.Value_Fine.BackColor = System.Drawing.Color.Black
        Me.Value_Fine.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Fine.ForeColor = System.Drawing.Color.White
        Me.Value_Fine.Location = New System.Drawing.Point(910, 326)
        Me.Value_Fine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Fine.Name = "Value_Fine"
        Me.Value_Fine.Size = New System.Drawing.Size(292, 31)
        Me.Value_Fine.TabIndex = 1586
        Me.Value_Fine.Text = "0"
        Me.Value_Fine.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Loan
        '
        Me.TXT_Loan.AutoEllipsis = True
        Me.TXT_Loan.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Loan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Loan.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Loan.ForeColor = System.Drawing.Color.Black
        Me.TXT_Loan.Location = New System.Drawing.Point(618, 372)
        Me.TXT_Loan.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Loan.Name = "TXT_Loan"
        Me.TXT_Loan.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Loan.TabIndex = 1593
        Me.TXT_Loan.Text = "LOAN"
        Me.TXT_Loan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Loan
        '
        Me.Value_Loan.BackColor = System.Drawing.Color.Black
        Me.Value_Loan.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Loan.ForeColor = System.Drawing.Color.White
        Me.Value_Loan.Location = New System.Drawing.Point(910, 372)
        Me.Value_Loan.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Loan.Name = "Value_Loan"
        Me.Value_Loan.Size = New System.Drawing.Size(292, 31)
        Me.Value_Loan.TabIndex = 1594
        Me.Value_Loan.Text = "0"
        Me.Value_Loan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label66.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(618, 78)
        Me.Label66.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(585, 3)
        Me.Label66.TabIndex = 1579
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label65.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(1242, 394)
        Me.Label65.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(585, 3)
        Me.Label65.TabIndex = 1599
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label64.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(1242, 208)
        Me.Label64.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(585, 3)
        Me.Label64.TabIndex = 1607
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_Value
        '
        Me.TB_Value.BackColor = System.Drawing.Color.Black
        Me.TB_Value.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Value.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_Value.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Value.ForeColor = System.Drawing.Color.White
        Me.TB_Value.Location = New System.Drawing.Point(984, 511)
        Me.TB_Value.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TB_Value.Multiline = True
        Me.TB_Value.Name = "TB_Value"
        Me.TB_Value.Size = New System.Drawing.Size(218, 25)
        Me.TB_Value.TabIndex = 1623
        Me.TB_Value.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TB_Value.Visible = False
        '
        'TXT_Crew
        '
        Me.TXT_Crew.AutoEllipsis = True
        Me.TXT_Crew.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Crew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Crew.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Crew.ForeColor = System.Drawing.Color.Black
        Me.TXT_Crew.Location = New System.Drawing.Point(618, 418)
        Me.TXT_Crew.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Crew.Name = "TXT_Crew"
        Me.TXT_Crew.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Crew.TabIndex = 1626
        Me.TXT_Crew.Text = "CREW"
        Me.TXT_Crew.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Crew
        '
        Me.Value_Crew.BackColor = System.Drawing.Color.Black
        Me.Value_Crew.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Crew.ForeColor = System.Drawing.Color.White
        Me.Value_Crew.Location = New System.Drawing.Point(910, 418)
        Me.Value_Crew.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Crew.Name = "Value_Crew"
        Me.Value_Crew.Size = New System.Drawing.Size(292, 31)
        Me.Value_Crew.TabIndex = 1627
        Me.Value_Crew.Text = "0"
        Me.Value_Crew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_CreditSummary
        '
        Me.TXT_CreditSummary.BackColor = System.Drawing.Color.Black
        Me.TXT_CreditSummary.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CreditSummary.ForeColor = System.Drawing.Color.White
        Me.TXT_CreditSummary.Location = New System.Drawing.Point(1242, 166)
        Me.TXT_CreditSummary.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CreditSummary.Name = "TXT_CreditSummary"
        Me.TXT_CreditSummary.Size = New System.Drawing.Size(585, 45)
        Me.TXT_CreditSummary.TabIndex = 1629
        Me.TXT_CreditSummary.Text = "TOTAL"
        Me.TXT_CreditSummary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SessionLoad
        '
        Me.BTN_SessionLoad.BackColor = System.Drawing.Color.Black
        Me.BTN_SessionLoad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SessionLoad.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SessionLoad.ForeColor = System.Drawing.Color.White
        Me.BTN_SessionLoad.Location = New System.Drawing.Point(1240, 662)
        Me.BTN_SessionLoad.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_SessionLoad.Name = "BTN_SessionLoad"
        Me.BTN_SessionLoad.Size = New System.Drawing.Size(284, 30)
        Me.BTN_SessionLoad.TabIndex = 1630
        Me.BTN_SessionLoad.Text = "LOAD"
        Me.BTN_SessionLoad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SessionSave
        '
        Me.BTN_SessionSave.BackColor = System.Drawing.Color.Black
        Me.BTN_SessionSave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SessionSave.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SessionSave.ForeColor = System.Drawing.Color.White
        Me.BTN_SessionSave.Location = New System.Drawing.Point(1540, 662)
        Me.BTN_SessionSave.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_SessionSave.Name = "BTN_SessionSave"
        Me.BTN_SessionSave.Size = New System.Drawing.Size(284, 30)
        Me.BTN_SessionSave.TabIndex = 1631
        Me.BTN_SessionSave.Text = "SAVE"
        Me.BTN_SessionSave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Credits
        '
        Me.FRM_Credits.BackColor = System.Drawing.Color.Black
        Me.FRM_Credits.Controls.Add(Me.Label162)
        Me.FRM_Credits.Controls.Add(Me.Label163)
        Me.FRM_Credits.Controls.Add(Me.Value_Gear)
        Me.FRM_Credits.Controls.Add(Me.TXT_Gear)
        Me.FRM_Credits.Controls.Add(Me.Value_Travel)
        Me.FRM_Credits.Controls.Add(Me.TXT_Travel)
        Me.FRM_Credits.Controls.Add(Me.Label83)
        Me.FRM_Credits.Controls.Add(Me.Label84)
        Me.FRM_Credits.Controls.Add(Me.Label85)
        Me.FRM_Credits.Controls.Add(Me.Label86)
        Me.FRM_Credits.Controls.Add(Me.Label87)
        Me.FRM_Credits.Controls.Add(Me.Label88)
        Me.FRM_Credits.Controls.Add(Me.Label136)
        Me.FRM_Credits.Controls.Add(Me.Label81)
        Me.FRM_Credits.Controls.Add(Me.Label79)
        Me.FRM_Credits.Controls.Add(Me.Label80)
        Me.FRM_Credits.Controls.Add(Me.Label76)
        Me.FRM_Credits.Controls.Add(Me.Label77)
        Me.FRM_Credits.Controls.Add(Me.Label72)
        Me.FRM_Credits.Controls.Add(Me.Label73)
        Me.FRM_Credits.Controls.Add(Me.Label70)
        Me.FRM_Credits.Controls.Add(Me.Label71)
        Me.FRM_Credits.Controls.Add(Me.Label67)
        Me.FRM_Credits.Controls.Add(Me.Label68)
        Me.FRM_Credits.Controls.Add(Me.Label63)
        Me.FRM_Credits.Controls.Add(Me.Label3)
        Me.FRM_Credits.Controls.Add(Me.XLine)
        Me.FRM_Credits.Controls.Add(Me.Bar130)
        Me.FRM_Credits.Controls.Add(Me.Bar129)
        Me.FRM_Credits.Controls.Add(Me.Bar128)
        Me.FRM_Credits.Controls.Add(Me.Bar127)
        Me.FRM_Credits.Controls.Add(Me.Bar126)
        Me.FRM_Credits.Controls.Add(Me.Bar125)
        Me.FRM_Credits.Controls.Add(Me.Bar124)
        Me.FRM_Credits.Controls.Add(Me.Bar123)
        Me.FRM_Credits.Controls.Add(Me.Bar122)
        Me.FRM_Credits.Controls.Add(Me.Bar121)
        Me.FRM_Credits.Controls.Add(Me.Bar120)
        Me.FRM_Credits.Controls.Add(Me.Bar119)
        Me.FRM_Credits.Controls.Add(Me.Bar118)
        Me.FRM_Credits.Controls.Add(Me.Bar117)
        Me.FRM_Credits.Controls.Add(Me.Bar116)
        Me.FRM_Credits.Controls.Add(Me.Bar115)
        Me.FRM_Credits.Controls.Add(Me.Line_SessionValues)
        Me.FRM_Credits.Controls.Add(Me.TXT_SessionValues)
        Me.FRM_Credits.Controls.Add(Me.BTN_SessionStats)
        Me.FRM_Credits.Controls.Add(Me.BTN_TotalStats)
        Me.FRM_Credits.Controls.Add(Me.Label2)
        Me.FRM_Credits.Controls.Add(Me.TXT_Display)
        Me.FRM_Credits.Controls.Add(Me.TB_Value)
        Me.FRM_Credits.Controls.Add(Me.Value_Donation)
        Me.FRM_Credits.Controls.Add(Me.TXT_Donation)
        Me.FRM_Credits.Controls.Add(Me.Bar114)
        Me.FRM_Credits.Controls.Add(Me.Bar113)
        Me.FRM_Credits.Controls.Add(Me.Bar112)
        Me.FRM_Credits.Controls.Add(Me.Bar111)
        Me.FRM_Credits.Controls.Add(Me.Bar110)
        Me.FRM_Credits.Controls.Add(Me.Bar109)
        Me.FRM_Credits.Controls.Add(Me.Bar108)
        Me.FRM_Credits.Controls.Add(Me.Bar107)
        Me.FRM_Credits.Controls.Add(Me.Bar106)
        Me.FRM_Credits.Controls.Add(Me.Bar105)
        Me.FRM_Credits.Controls.Add(Me.Bar104)
        Me.FRM_Credits.Controls.Add(Me.Bar103)
        Me.FRM_Credits.Controls.Add(Me.Bar102)
        Me.FRM_Credits.Controls.Add(Me.Bar101)
        Me.FRM_Credits.Controls.Add(Me.Bar100)
        Me.FRM_Credits.Controls.Add(Me.Bar99)
        Me.FRM_Credits.Controls.Add(Me.Bar98)
        Me.FRM_Credits.Controls.Add(Me.Bar97)
        Me.FRM_Credits.Controls.Add(Me.Bar96)
        Me.FRM_Credits.Controls.Add(Me.Bar95)
        Me.FRM_Credits.Controls.Add(Me.Bar94)
        Me.FRM_Credits.Controls.Add(Me.Bar93)
        Me.FRM_Credits.Controls.Add(Me.Bar92)
        Me.FRM_Credits.Controls.Add(Me.Bar91)
        Me.FRM_Credits.Controls.Add(Me.Bar90)
        Me.FRM_Credits.Controls.Add(Me.Bar89)
        Me.FRM_Credits.Controls.Add(Me.Bar88)
        Me.FRM_Credits.Controls.Add(Me.Bar87)
        Me.FRM_Credits.Controls.Add(Me.Bar86)
        Me.FRM_Credits.Controls.Add(Me.Bar85)
        Me.FRM_Credits.Controls.Add(Me.Bar84)
        Me.FRM_Credits.Controls.Add(Me.Bar83)
        Me.FRM_Credits.Controls.Add(Me.Bar82)
        Me.FRM_Credits.Controls.Add(Me.Bar81)
        Me.FRM_Credits.Controls.Add(Me.Bar80)
        Me.FRM_Credits.Controls.Add(Me.Bar79)
        Me.FRM_Credits.Controls.Add(Me.Bar78)
        Me.FRM_Credits.Controls.Add(Me.Bar77)
        Me.FRM_Credits.Controls.Add(Me.Bar76)
        Me.FRM_Credits.Controls.Add(Me.Bar75)
        Me.FRM_Credits.Controls.Add(Me.Bar74)
        Me.FRM_Credits.Controls.Add(Me.Bar73)
        Me.FRM_Credits.Controls.Add(Me.Bar72)
        Me.FRM_Credits.Controls.Add(Me.Bar71)
        Me.FRM_Credits.Controls.Add(Me.Bar70)
        Me.FRM_Credits.Controls.Add(Me.Bar69)
        Me.FRM_Credits.Controls.Add(Me.Bar68)
        Me.FRM_Credits.Controls.Add(Me.Bar67)
        Me.FRM_Credits.Controls.Add(Me.Bar66)
        Me.FRM_Credits.Controls.Add(Me.Bar65)
        Me.FRM_Credits.Controls.Add(Me.Bar64)
        Me.FRM_Credits.Controls.Add(Me.Bar63)
        Me.FRM_Credits.Controls.Add(Me.Bar62)
        Me.FRM_Credits.Controls.Add(Me.Bar61)
        Me.FRM_Credits.Controls.Add(Me.Bar60)
        Me.FRM_Credits.Controls.Add(Me.Bar59)
        Me.FRM_Credits.Controls.Add(Me.Bar58)
        Me.FRM_Credits.Controls.Add(Me.Bar57)
        Me.FRM_Credits.Controls.Add(Me.Bar56)
        Me.FRM_Credits.Controls.Add(Me.Bar55)
        Me.FRM_Credits.Controls.Add(Me.Bar54)
        Me.FRM_Credits.Controls.Add(Me.Bar53)
        Me.FRM_Credits.Controls.Add(Me.Bar52)
        Me.FRM_Credits.Controls.Add(Me.Bar51)
        Me.FRM_Credits.Controls.Add(Me.Bar50)
        Me.FRM_Credits.Controls.Add(Me.Bar49)
        Me.FRM_Credits.Controls.Add(Me.Bar48)
        Me.FRM_Credits.Controls.Add(Me.Bar47)
        Me.FRM_Credits.Controls.Add(Me.Bar46)
        Me.FRM_Credits.Controls.Add(Me.Bar45)
        Me.FRM_Credits.Controls.Add(Me.Bar44)
        Me.FRM_Credits.Controls.Add(Me.Bar43)
        Me.FRM_Credits.Controls.Add(Me.Bar42)
        Me.FRM_Credits.Controls.Add(Me.Bar41)
        Me.FRM_Credits.Controls.Add(Me.Bar40)
        Me.FRM_Credits.Controls.Add(Me.Bar39)
        Me.FRM_Credits.Controls.Add(Me.Bar38)
        Me.FRM_Credits.Controls.Add(Me.Bar37)
        Me.FRM_Credits.Controls.Add(Me.Bar36)
        Me.FRM_Credits.Controls.Add(Me.Bar35)
        Me.FRM_Credits.Controls.Add(Me.Bar34)
    End Sub

End Class
