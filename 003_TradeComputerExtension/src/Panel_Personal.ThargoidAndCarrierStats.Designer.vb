Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        FRM_Statistics.Controls.Add(Me.Value_HighestBounty)
        FRM_Statistics.Controls.Add(Me.Value_BountiesTotal)
        FRM_Statistics.Controls.Add(Me.Value_BountiesReceived)
        FRM_Statistics.Controls.Add(Me.Value_FinesTotal)
        FRM_Statistics.Controls.Add(Me.Value_FinesCount)
        FRM_Statistics.Controls.Add(Me.Value_Notoriety)
        FRM_Statistics.Controls.Add(Me.TXT_HighestBounty)
        FRM_Statistics.Controls.Add(Me.TXT_BountiesTotal)
        FRM_Statistics.Controls.Add(Me.TXT_BountiesReceived)
        FRM_Statistics.Controls.Add(Me.TXT_FinesTotal)
        FRM_Statistics.Controls.Add(Me.TXT_FinesCount)
        FRM_Statistics.Controls.Add(Me.Label46)
        FRM_Statistics.Controls.Add(Me.TXT_Crimes)
        FRM_Statistics.Controls.Add(Me.TXT_Notoriety)
        FRM_Statistics.Controls.Add(Me.Value_SkimmerKilled)
        FRM_Statistics.Controls.Add(Me.Value_HightestReward)
        FRM_Statistics.Controls.Add(Me.Value_AssProfit)
        FRM_Statistics.Controls.Add(Me.Value_AssCount)
        FRM_Statistics.Controls.Add(Me.Value_BondsProfit)
        FRM_Statistics.Controls.Add(Me.Value_BondsClaimed)
        FRM_Statistics.Controls.Add(Me.Value_BountiesProfit)
        FRM_Statistics.Controls.Add(Me.Value_BountiesClaimed)
        FRM_Statistics.Controls.Add(Me.TXT_SkimmerKilled)
        FRM_Statistics.Controls.Add(Me.TXT_HightestReward)
        FRM_Statistics.Controls.Add(Me.TXT_AssProfit)
        FRM_Statistics.Controls.Add(Me.TXT_AssCount)
        FRM_Statistics.Controls.Add(Me.TXT_BondsProfit)
        FRM_Statistics.Controls.Add(Me.TXT_BondsClaimed)
        FRM_Statistics.Controls.Add(Me.TXT_BountiesProfit)
        FRM_Statistics.Controls.Add(Me.Label5)
        FRM_Statistics.Controls.Add(Me.TXT_Combat)
        FRM_Statistics.Controls.Add(Me.TXT_BountiesClaimed)
        FRM_Statistics.Controls.Add(Me.Label43)
        FRM_Statistics.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FRM_Statistics.Location = New System.Drawing.Point(338, 62)
        FRM_Statistics.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        FRM_Statistics.Name = "FRM_Statistics"
        FRM_Statistics.Size = New System.Drawing.Size(1846, 987)
        FRM_Statistics.TabIndex = 1331
        '
        'Label150
        '
        Label150.AutoEllipsis = True
        Label150.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label150.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label150.ForeColor = System.Drawing.Color.Black
        Label150.Location = New System.Drawing.Point(922, 1646)
        Label150.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label150.Name = "Label150"
        Label150.Size = New System.Drawing.Size(870, 2)
        Label150.TabIndex = 2385
        Label150.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label151
        '
        Label151.AutoEllipsis = True
        Label151.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label151.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label151.ForeColor = System.Drawing.Color.Black
        Label151.Location = New System.Drawing.Point(922, 1600)
        Label151.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label151.Name = "Label151"
        Label151.Size = New System.Drawing.Size(870, 2)
        Label151.TabIndex = 2384
        Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label153
        '
        Label153.AutoEllipsis = True
        Label153.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label153.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label153.ForeColor = System.Drawing.Color.Black
        Label153.Location = New System.Drawing.Point(922, 1554)
        Label153.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label153.Name = "Label153"
        Label153.Size = New System.Drawing.Size(870, 2)
        Label153.TabIndex = 2383
        Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label154
        '
        Label154.AutoEllipsis = True
        Label154.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label154.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label154.ForeColor = System.Drawing.Color.Black
        Label154.Location = New System.Drawing.Point(922, 1508)
        Label154.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label154.Name = "Label154"
        Label154.Size = New System.Drawing.Size(870, 2)
        Label154.TabIndex = 2382
        Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label156
        '
        Label156.AutoEllipsis = True
        Label156.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label156.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label156.ForeColor = System.Drawing.Color.Black
        Label156.Location = New System.Drawing.Point(922, 1462)
        Label156.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label156.Name = "Label156"
        Label156.Size = New System.Drawing.Size(870, 2)
        Label156.TabIndex = 2381
        Label156.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label158
        '
        Label158.AutoEllipsis = True
        Label158.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label158.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label158.ForeColor = System.Drawing.Color.Black
        Label158.Location = New System.Drawing.Point(922, 1415)
        Label158.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label158.Name = "Label158"
        Label158.Size = New System.Drawing.Size(870, 2)
        Label158.TabIndex = 2380
        Label158.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label159
        '
        Label159.AutoEllipsis = True
        Label159.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label159.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label159.ForeColor = System.Drawing.Color.Black
        Label159.Location = New System.Drawing.Point(922, 1369)
        Label159.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label159.Name = "Label159"
        Label159.Size = New System.Drawing.Size(870, 2)
        Label159.TabIndex = 2379
        Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TE_Scouts
        '
        Value_TE_Scouts.BackColor = System.Drawing.Color.Black
        Value_TE_Scouts.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_TE_Scouts.ForeColor = System.Drawing.Color.White
        Value_TE_Scouts.Location = New System.Drawing.Point(1358, 1615)
        Value_TE_Scouts.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_TE_Scouts.Name = "Value_TE_Scouts"
        Value_TE_Scouts.Size = New System.Drawing.Size(435, 31)
        Value_TE_Scouts.TabIndex = 2378
        Value_TE_Scouts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_TE_LastTime
        '
        Value_TE_LastTime.BackColor = System.Drawing.Color.Black
        Value_TE_LastTime.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_TE_LastTime.ForeColor = System.Drawing.Color.White
        Value_TE_LastTime.Location = New System.Drawing.Point(1358, 1569)
        Value_TE_LastTime.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_TE_LastTime.Name = "Value_TE_LastTime"
        Value_TE_LastTime.Size = New System.Drawing.Size(435, 31)
        Value_TE_LastTime.TabIndex = 2376
        Value_TE_LastTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TE_Scouts
        '
        TXT_TE_Scouts.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_TE_Scouts.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_TE_Scouts.ForeColor = System.Drawing.Color.Black
        TXT_TE_Scouts.Location = New System.Drawing.Point(922, 1615)
        TXT_TE_Scouts.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_TE_Scouts.Name = "TXT_TE_Scouts"
        TXT_TE_Scouts.Size = New System.Drawing.Size(435, 31)
        TXT_TE_Scouts.TabIndex = 2377
        TXT_TE_Scouts.Text = "SCOUTS"
        TXT_TE_Scouts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TE_LastSystem
        '
        Value_TE_LastSystem.BackColor = System.Drawing.Color.Black
        Value_TE_LastSystem.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_TE_LastSystem.ForeColor = System.Drawing.Color.White
        Value_TE_LastSystem.Location = New System.Drawing.Point(1358, 1477)
        Value_TE_LastSystem.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_TE_LastSystem.Name = "Value_TE_LastSystem"
        Value_TE_LastSystem.Size = New System.Drawing.Size(435, 31)
        Value_TE_LastSystem.TabIndex = 2372
        Value_TE_LastSystem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_TE_LastShip
        '
        Value_TE_LastShip.BackColor = System.Drawing.Color.Black
        Value_TE_LastShip.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_TE_LastShip.ForeColor = System.Drawing.Color.White
        Value_TE_LastShip.Location = New System.Drawing.Point(1358, 1523)
        Value_TE_LastShip.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_TE_LastShip.Name = "Value_TE_LastShip"
        Value_TE_LastShip.Size = New System.Drawing.Size(435, 31)
        Value_TE_LastShip.TabIndex = 2375
        Value_TE_LastShip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TE_LastTime
        '
        TXT_TE_LastTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_TE_LastTime.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_TE_LastTime.ForeColor = System.Drawing.Color.Black
        TXT_TE_LastTime.Location = New System.Drawing.Point(922, 1569)
        TXT_TE_LastTime.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_TE_LastTime.Name = "TXT_TE_LastTime"
        TXT_TE_LastTime.Size = New System.Drawing.Size(435, 31)
        TXT_TE_LastTime.TabIndex = 2374
        TXT_TE_LastTime.Text = "LAST ENCOUNTER"
        TXT_TE_LastTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TE_Total
        '
        Value_TE_Total.BackColor = System.Drawing.Color.Black
        Value_TE_Total.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_TE_Total.ForeColor = System.Drawing.Color.White
        Value_TE_Total.Location = New System.Drawing.Point(1358, 1431)
        Value_TE_Total.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_TE_Total.Name = "Value_TE_Total"
        Value_TE_Total.Size = New System.Drawing.Size(435, 31)
        Value_TE_Total.TabIndex = 2371
        Value_TE_Total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TE_LastShip
        '
        TXT_TE_LastShip.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_TE_LastShip.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_TE_LastShip.ForeColor = System.Drawing.Color.Black
        TXT_TE_LastShip.Location = New System.Drawing.Point(922, 1523)
        TXT_TE_LastShip.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_TE_LastShip.Name = "TXT_TE_LastShip"
        TXT_TE_LastShip.Size = New System.Drawing.Size(435, 31)
        TXT_TE_LastShip.TabIndex = 2373
        TXT_TE_LastShip.Text = "LAST SHIP"
        TXT_TE_LastShip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TE_Imprint
        '
        Value_TE_Imprint.BackColor = System.Drawing.Color.Black
        Value_TE_Imprint.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_TE_Imprint.ForeColor = System.Drawing.Color.White
        Value_TE_Imprint.Location = New System.Drawing.Point(1358, 1385)
        Value_TE_Imprint.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_TE_Imprint.Name = "Value_TE_Imprint"
        Value_TE_Imprint.Size = New System.Drawing.Size(435, 31)
        Value_TE_Imprint.TabIndex = 2370
        Value_TE_Imprint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_TE_Wakes
        '
        Value_TE_Wakes.BackColor = System.Drawing.Color.Black
        Value_TE_Wakes.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_TE_Wakes.ForeColor = System.Drawing.Color.White
        Value_TE_Wakes.Location = New System.Drawing.Point(1358, 1338)
        Value_TE_Wakes.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_TE_Wakes.Name = "Value_TE_Wakes"
        Value_TE_Wakes.Size = New System.Drawing.Size(435, 31)
        Value_TE_Wakes.TabIndex = 2369
        Value_TE_Wakes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TE_LastSystem
        '
        TXT_TE_LastSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_TE_LastSystem.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_TE_LastSystem.ForeColor = System.Drawing.Color.Black
        TXT_TE_LastSystem.Location = New System.Drawing.Point(922, 1477)
        TXT_TE_LastSystem.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_TE_LastSystem.Name = "TXT_TE_LastSystem"
        TXT_TE_LastSystem.Size = New System.Drawing.Size(435, 31)
        TXT_TE_LastSystem.TabIndex = 2368
        TXT_TE_LastSystem.Text = "LAST SYSTEM"
        TXT_TE_LastSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_TE_Total
        '
        TXT_TE_Total.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_TE_Total.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_TE_Total.ForeColor = System.Drawing.Color.Black
        TXT_TE_Total.Location = New System.Drawing.Point(922, 1431)
        TXT_TE_Total.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_TE_Total.Name = "TXT_TE_Total"
        TXT_TE_Total.Size = New System.Drawing.Size(435, 31)
        TXT_TE_Total.TabIndex = 2367
        TXT_TE_Total.Text = "TOTAL"
        TXT_TE_Total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_TE_Imprint
        '
        TXT_TE_Imprint.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_TE_Imprint.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_TE_Imprint.ForeColor = System.Drawing.Color.Black
        TXT_TE_Imprint.Location = New System.Drawing.Point(922, 1385)
        TXT_TE_Imprint.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_TE_Imprint.Name = "TXT_TE_Imprint"
        TXT_TE_Imprint.Size = New System.Drawing.Size(435, 31)
        TXT_TE_Imprint.TabIndex = 2366
        TXT_TE_Imprint.Text = "IMPRINT"
        TXT_TE_Imprint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label189
        '
        Label189.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label189.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label189.ForeColor = System.Drawing.Color.Black
        Label189.Location = New System.Drawing.Point(922, 1323)
        Label189.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label189.Name = "Label189"
        Label189.Size = New System.Drawing.Size(870, 3)
        Label189.TabIndex = 2363
        Label189.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_ThargoidEncounters
        '
        TXT_ThargoidEncounters.BackColor = System.Drawing.Color.Black
        TXT_ThargoidEncounters.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_ThargoidEncounters.ForeColor = System.Drawing.Color.White
        TXT_ThargoidEncounters.Location = New System.Drawing.Point(922, 1282)
        TXT_ThargoidEncounters.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_ThargoidEncounters.Name = "TXT_ThargoidEncounters"
        TXT_ThargoidEncounters.Size = New System.Drawing.Size(870, 45)
        TXT_ThargoidEncounters.TabIndex = 2365
        TXT_ThargoidEncounters.Text = "THARGOID ENCOUNTERS"
        TXT_ThargoidEncounters.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_TE_Wakes
        '
        TXT_TE_Wakes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_TE_Wakes.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_TE_Wakes.ForeColor = System.Drawing.Color.Black
        TXT_TE_Wakes.Location = New System.Drawing.Point(922, 1338)
        TXT_TE_Wakes.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_TE_Wakes.Name = "TXT_TE_Wakes"
        TXT_TE_Wakes.Size = New System.Drawing.Size(435, 31)
        TXT_TE_Wakes.TabIndex = 2364
        TXT_TE_Wakes.Text = "WAKES"
        TXT_TE_Wakes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label172
        '
        Label172.AutoEllipsis = True
        Label172.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label172.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label172.ForeColor = System.Drawing.Color.Black
        Label172.Location = New System.Drawing.Point(922, 2562)
        Label172.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label172.Name = "Label172"
        Label172.Size = New System.Drawing.Size(870, 2)
        Label172.TabIndex = 2362
        Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label176
        '
        Label176.AutoEllipsis = True
        Label176.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label176.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label176.ForeColor = System.Drawing.Color.Black
        Label176.Location = New System.Drawing.Point(922, 2515)
        Label176.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label176.Name = "Label176"
        Label176.Size = New System.Drawing.Size(870, 2)
        Label176.TabIndex = 2361
        Label176.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label177
        '
        Label177.AutoEllipsis = True
        Label177.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label177.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label177.ForeColor = System.Drawing.Color.Black
        Label177.Location = New System.Drawing.Point(922, 2469)
        Label177.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label177.Name = "Label177"
        Label177.Size = New System.Drawing.Size(870, 2)
        Label177.TabIndex = 2360
        Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label178
        '
        Label178.AutoEllipsis = True
        Label178.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label178.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label178.ForeColor = System.Drawing.Color.Black
        Label178.Location = New System.Drawing.Point(922, 2422)
        Label178.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label178.Name = "Label178"
        Label178.Size = New System.Drawing.Size(870, 2)
        Label178.TabIndex = 2359
        Label178.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label179
        '
        Label179.AutoEllipsis = True
        Label179.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label179.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label179.ForeColor = System.Drawing.Color.Black
        Label179.Location = New System.Drawing.Point(922, 2375)
        Label179.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label179.Name = "Label179"
        Label179.Size = New System.Drawing.Size(870, 2)
        Label179.TabIndex = 2358
        Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label181
        '
        Label181.AutoEllipsis = True
        Label181.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label181.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label181.ForeColor = System.Drawing.Color.Black
        Label181.Location = New System.Drawing.Point(922, 2329)
        Label181.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label181.Name = "Label181"
        Label181.Size = New System.Drawing.Size(870, 2)
        Label181.TabIndex = 2357
        Label181.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label182
        '
        Label182.AutoEllipsis = True
        Label182.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label182.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label182.ForeColor = System.Drawing.Color.Black
        Label182.Location = New System.Drawing.Point(922, 2285)
        Label182.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label182.Name = "Label182"
        Label182.Size = New System.Drawing.Size(870, 2)
        Label182.TabIndex = 2356
        Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label184
        '
        Label184.AutoEllipsis = True
        Label184.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label184.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label184.ForeColor = System.Drawing.Color.Black
        Label184.Location = New System.Drawing.Point(922, 2238)
        Label184.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label184.Name = "Label184"
        Label184.Size = New System.Drawing.Size(870, 2)
        Label184.TabIndex = 2355
        Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label186
        '
        Label186.AutoEllipsis = True
        Label186.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label186.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label186.ForeColor = System.Drawing.Color.Black
        Label186.Location = New System.Drawing.Point(922, 2192)
        Label186.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label186.Name = "Label186"
        Label186.Size = New System.Drawing.Size(870, 2)
        Label186.TabIndex = 2354
        Label186.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FC_RepairsTotal
        '
        Value_FC_RepairsTotal.BackColor = System.Drawing.Color.Black
        Value_FC_RepairsTotal.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_RepairsTotal.ForeColor = System.Drawing.Color.White
        Value_FC_RepairsTotal.Location = New System.Drawing.Point(1358, 2438)
        Value_FC_RepairsTotal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_RepairsTotal.Name = "Value_FC_RepairsTotal"
        Value_FC_RepairsTotal.Size = New System.Drawing.Size(435, 31)
        Value_FC_RepairsTotal.TabIndex = 2352
        Value_FC_RepairsTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_FC_RepairsTotal
        '
        TXT_FC_RepairsTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_RepairsTotal.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_RepairsTotal.ForeColor = System.Drawing.Color.Black
        TXT_FC_RepairsTotal.Location = New System.Drawing.Point(922, 2438)
        TXT_FC_RepairsTotal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_RepairsTotal.Name = "TXT_FC_RepairsTotal"
        TXT_FC_RepairsTotal.Size = New System.Drawing.Size(435, 31)
        TXT_FC_RepairsTotal.TabIndex = 2350
        TXT_FC_RepairsTotal.Text = "REPAIRS TOTAL"
        TXT_FC_RepairsTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_FC_VouchersProfit
        '
        Value_FC_VouchersProfit.BackColor = System.Drawing.Color.Black
        Value_FC_VouchersProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_VouchersProfit.ForeColor = System.Drawing.Color.White
        Value_FC_VouchersProfit.Location = New System.Drawing.Point(1358, 2529)
        Value_FC_VouchersProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_VouchersProfit.Name = "Value_FC_VouchersProfit"
        Value_FC_VouchersProfit.Size = New System.Drawing.Size(435, 31)
        Value_FC_VouchersProfit.TabIndex = 2353
        Value_FC_VouchersProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FC_RefuelTotal
        '
        Value_FC_RefuelTotal.BackColor = System.Drawing.Color.Black
        Value_FC_RefuelTotal.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_RefuelTotal.ForeColor = System.Drawing.Color.White
        Value_FC_RefuelTotal.Location = New System.Drawing.Point(1358, 2346)
        Value_FC_RefuelTotal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_RefuelTotal.Name = "Value_FC_RefuelTotal"
        Value_FC_RefuelTotal.Size = New System.Drawing.Size(435, 31)
        Value_FC_RefuelTotal.TabIndex = 2345
        Value_FC_RefuelTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FC_VouchersRedeemed
        '
        Value_FC_VouchersRedeemed.BackColor = System.Drawing.Color.Black
        Value_FC_VouchersRedeemed.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_VouchersRedeemed.ForeColor = System.Drawing.Color.White
        Value_FC_VouchersRedeemed.Location = New System.Drawing.Point(1358, 2485)
        Value_FC_VouchersRedeemed.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_VouchersRedeemed.Name = "Value_FC_VouchersRedeemed"
        Value_FC_VouchersRedeemed.Size = New System.Drawing.Size(435, 31)
        Value_FC_VouchersRedeemed.TabIndex = 2351
        Value_FC_VouchersRedeemed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FC_RearmTotal
        '
        Value_FC_RearmTotal.BackColor = System.Drawing.Color.Black
        Value_FC_RearmTotal.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_RearmTotal.ForeColor = System.Drawing.Color.White
        Value_FC_RearmTotal.Location = New System.Drawing.Point(1358, 2298)
        Value_FC_RearmTotal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_RearmTotal.Name = "Value_FC_RearmTotal"
        Value_FC_RearmTotal.Size = New System.Drawing.Size(435, 31)
        Value_FC_RearmTotal.TabIndex = 2344
        Value_FC_RearmTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FC_RefuelProfit
        '
        Value_FC_RefuelProfit.BackColor = System.Drawing.Color.Black
        Value_FC_RefuelProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_RefuelProfit.ForeColor = System.Drawing.Color.White
        Value_FC_RefuelProfit.Location = New System.Drawing.Point(1358, 2392)
        Value_FC_RefuelProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_RefuelProfit.Name = "Value_FC_RefuelProfit"
        Value_FC_RefuelProfit.Size = New System.Drawing.Size(435, 31)
        Value_FC_RefuelProfit.TabIndex = 2349
        Value_FC_RefuelProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FC_OutfitProfit
        '
        Value_FC_OutfitProfit.BackColor = System.Drawing.Color.Black
        Value_FC_OutfitProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_OutfitProfit.ForeColor = System.Drawing.Color.White
        Value_FC_OutfitProfit.Location = New System.Drawing.Point(1358, 2252)
        Value_FC_OutfitProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_OutfitProfit.Name = "Value_FC_OutfitProfit"
        Value_FC_OutfitProfit.Size = New System.Drawing.Size(435, 31)
        Value_FC_OutfitProfit.TabIndex = 2343
        Value_FC_OutfitProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_FC_VouchersProfit
        '
        TXT_FC_VouchersProfit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_VouchersProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_VouchersProfit.ForeColor = System.Drawing.Color.Black
        TXT_FC_VouchersProfit.Location = New System.Drawing.Point(922, 2529)
        TXT_FC_VouchersProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_VouchersProfit.Name = "TXT_FC_VouchersProfit"
        TXT_FC_VouchersProfit.Size = New System.Drawing.Size(435, 31)
        TXT_FC_VouchersProfit.TabIndex = 2348
        TXT_FC_VouchersProfit.Text = "VOUCHERS PROFIT"
        TXT_FC_VouchersProfit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_FC_OutfitSales
        '
        Value_FC_OutfitSales.BackColor = System.Drawing.Color.Black
        Value_FC_OutfitSales.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_OutfitSales.ForeColor = System.Drawing.Color.White
        Value_FC_OutfitSales.Location = New System.Drawing.Point(1358, 2208)
        Value_FC_OutfitSales.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_OutfitSales.Name = "Value_FC_OutfitSales"
        Value_FC_OutfitSales.Size = New System.Drawing.Size(435, 31)
        Value_FC_OutfitSales.TabIndex = 2342
        Value_FC_OutfitSales.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_FC_VouchersRedeemed
        '
        TXT_FC_VouchersRedeemed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_VouchersRedeemed.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_VouchersRedeemed.ForeColor = System.Drawing.Color.Black
        TXT_FC_VouchersRedeemed.Location = New System.Drawing.Point(922, 2485)
        TXT_FC_VouchersRedeemed.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_VouchersRedeemed.Name = "TXT_FC_VouchersRedeemed"
        TXT_FC_VouchersRedeemed.Size = New System.Drawing.Size(435, 31)
        TXT_FC_VouchersRedeemed.TabIndex = 2347
        TXT_FC_VouchersRedeemed.Text = "VOUCHERS REDEEMED"
        TXT_FC_VouchersRedeemed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_FC_ShipyardProfit
        '
        Value_FC_ShipyardProfit.BackColor = System.Drawing.Color.Black
        Value_FC_ShipyardProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_ShipyardProfit.ForeColor = System.Drawing.Color.White
        Value_FC_ShipyardProfit.Location = New System.Drawing.Point(1358, 2162)
        Value_FC_ShipyardProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_ShipyardProfit.Name = "Value_FC_ShipyardProfit"
        Value_FC_ShipyardProfit.Size = New System.Drawing.Size(435, 31)
        Value_FC_ShipyardProfit.TabIndex = 2341
        Value_FC_ShipyardProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_FC_RefuelProfit
        '
        TXT_FC_RefuelProfit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_RefuelProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_RefuelProfit.ForeColor = System.Drawing.Color.Black
        TXT_FC_RefuelProfit.Location = New System.Drawing.Point(922, 2392)
        TXT_FC_RefuelProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_RefuelProfit.Name = "TXT_FC_RefuelProfit"
        TXT_FC_RefuelProfit.Size = New System.Drawing.Size(435, 31)
        TXT_FC_RefuelProfit.TabIndex = 2346
        TXT_FC_RefuelProfit.Text = "REFUEL PROFIT"
        TXT_FC_RefuelProfit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FC_RefuelTotal
        '
        TXT_FC_RefuelTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_RefuelTotal.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_RefuelTotal.ForeColor = System.Drawing.Color.Black
        TXT_FC_RefuelTotal.Location = New System.Drawing.Point(922, 2346)
        TXT_FC_RefuelTotal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_RefuelTotal.Name = "TXT_FC_RefuelTotal"
        TXT_FC_RefuelTotal.Size = New System.Drawing.Size(435, 31)
        TXT_FC_RefuelTotal.TabIndex = 2340
        TXT_FC_RefuelTotal.Text = "REFUEL TOTAL"
        TXT_FC_RefuelTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FC_RearmTotal
        '
        TXT_FC_RearmTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_RearmTotal.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_RearmTotal.ForeColor = System.Drawing.Color.Black
        TXT_FC_RearmTotal.Location = New System.Drawing.Point(922, 2298)
        TXT_FC_RearmTotal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_RearmTotal.Name = "TXT_FC_RearmTotal"
        TXT_FC_RearmTotal.Size = New System.Drawing.Size(435, 31)
        TXT_FC_RearmTotal.TabIndex = 2339
        TXT_FC_RearmTotal.Text = "REARM TOTAL"
        TXT_FC_RearmTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FC_OutfitProfit
        '
        TXT_FC_OutfitProfit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_OutfitProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_OutfitProfit.ForeColor = System.Drawing.Color.Black
        TXT_FC_OutfitProfit.Location = New System.Drawing.Point(922, 2252)
        TXT_FC_OutfitProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_OutfitProfit.Name = "TXT_FC_OutfitProfit"
        TXT_FC_OutfitProfit.Size = New System.Drawing.Size(435, 31)
        TXT_FC_OutfitProfit.TabIndex = 2338
        TXT_FC_OutfitProfit.Text = "OUTFITTING PROFIT"
        TXT_FC_OutfitProfit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FC_OutfitSales
        '
        TXT_FC_OutfitSales.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_OutfitSales.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_OutfitSales.ForeColor = System.Drawing.Color.Black
        TXT_FC_OutfitSales.Location = New System.Drawing.Point(922, 2208)
        TXT_FC_OutfitSales.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_OutfitSales.Name = "TXT_FC_OutfitSales"
        TXT_FC_OutfitSales.Size = New System.Drawing.Size(435, 31)
        TXT_FC_OutfitSales.TabIndex = 2337
        TXT_FC_OutfitSales.Text = "OUTFITTING SALES"
        TXT_FC_OutfitSales.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FC_ShipyardProfit
        '
        TXT_FC_ShipyardProfit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_ShipyardProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_ShipyardProfit.ForeColor = System.Drawing.Color.Black
        TXT_FC_ShipyardProfit.Location = New System.Drawing.Point(922, 2162)
        TXT_FC_ShipyardProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_ShipyardProfit.Name = "TXT_FC_ShipyardProfit"
        TXT_FC_ShipyardProfit.Size = New System.Drawing.Size(435, 31)
        TXT_FC_ShipyardProfit.TabIndex = 2336
        TXT_FC_ShipyardProfit.Text = "SHIPYARD PROFIT"
        TXT_FC_ShipyardProfit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label134
        '
        Label134.AutoEllipsis = True
        Label134.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label134.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label134.ForeColor = System.Drawing.Color.Black
        Label134.Location = New System.Drawing.Point(922, 2146)
        Label134.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label134.Name = "Label134"
        Label134.Size = New System.Drawing.Size(870, 2)
        Label134.TabIndex = 2335
        Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label135
        '
        Label135.AutoEllipsis = True
        Label135.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label135.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label135.ForeColor = System.Drawing.Color.Black
        Label135.Location = New System.Drawing.Point(922, 2100)
        Label135.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label135.Name = "Label135"
        Label135.Size = New System.Drawing.Size(870, 2)
        Label135.TabIndex = 2334
        Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label138
        '
        Label138.AutoEllipsis = True
        Label138.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label138.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label138.ForeColor = System.Drawing.Color.Black
        Label138.Location = New System.Drawing.Point(922, 2054)
        Label138.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label138.Name = "Label138"
        Label138.Size = New System.Drawing.Size(870, 2)
        Label138.TabIndex = 2333
        Label138.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label140
        '
        Label140.AutoEllipsis = True
        Label140.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label140.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label140.ForeColor = System.Drawing.Color.Black
        Label140.Location = New System.Drawing.Point(922, 2008)
        Label140.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label140.Name = "Label140"
        Label140.Size = New System.Drawing.Size(870, 2)
        Label140.TabIndex = 2332
        Label140.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label143
        '
        Label143.AutoEllipsis = True
        Label143.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label143.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label143.ForeColor = System.Drawing.Color.Black
        Label143.Location = New System.Drawing.Point(922, 1962)
        Label143.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label143.Name = "Label143"
        Label143.Size = New System.Drawing.Size(870, 2)
        Label143.TabIndex = 2331
        Label143.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label144
        '
        Label144.AutoEllipsis = True
        Label144.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label144.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label144.ForeColor = System.Drawing.Color.Black
        Label144.Location = New System.Drawing.Point(922, 1915)
        Label144.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label144.Name = "Label144"
        Label144.Size = New System.Drawing.Size(870, 2)
        Label144.TabIndex = 2330
        Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label145
        '
        Label145.AutoEllipsis = True
        Label145.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label145.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label145.ForeColor = System.Drawing.Color.Black
        Label145.Location = New System.Drawing.Point(922, 1869)
        Label145.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label145.Name = "Label145"
        Label145.Size = New System.Drawing.Size(870, 2)
        Label145.TabIndex = 2329
        Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label146
        '
        Label146.AutoEllipsis = True
        Label146.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label146.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label146.ForeColor = System.Drawing.Color.Black
        Label146.Location = New System.Drawing.Point(922, 1823)
        Label146.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label146.Name = "Label146"
        Label146.Size = New System.Drawing.Size(870, 2)
        Label146.TabIndex = 2328
        Label146.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label147
        '
        Label147.AutoEllipsis = True
        Label147.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label147.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label147.ForeColor = System.Drawing.Color.Black
        Label147.Location = New System.Drawing.Point(922, 1777)
        Label147.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label147.Name = "Label147"
        Label147.Size = New System.Drawing.Size(870, 2)
        Label147.TabIndex = 2327
        Label147.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label149
        '
        Label149.AutoEllipsis = True
        Label149.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label149.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label149.ForeColor = System.Drawing.Color.Black
        Label149.Location = New System.Drawing.Point(924, 1732)
        Label149.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label149.Name = "Label149"
        Label149.Size = New System.Drawing.Size(870, 2)
        Label149.TabIndex = 2326
        Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FC_DistanceTravelled
        '
        Value_FC_DistanceTravelled.BackColor = System.Drawing.Color.Black
        Value_FC_DistanceTravelled.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_DistanceTravelled.ForeColor = System.Drawing.Color.White
        Value_FC_DistanceTravelled.Location = New System.Drawing.Point(1358, 2023)
        Value_FC_DistanceTravelled.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_DistanceTravelled.Name = "Value_FC_DistanceTravelled"
        Value_FC_DistanceTravelled.Size = New System.Drawing.Size(435, 31)
        Value_FC_DistanceTravelled.TabIndex = 2324
        Value_FC_DistanceTravelled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_FC_DistanceTravelled
        '
        TXT_FC_DistanceTravelled.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_DistanceTravelled.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_DistanceTravelled.ForeColor = System.Drawing.Color.Black
        TXT_FC_DistanceTravelled.Location = New System.Drawing.Point(922, 2023)
        TXT_FC_DistanceTravelled.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_DistanceTravelled.Name = "TXT_FC_DistanceTravelled"
        TXT_FC_DistanceTravelled.Size = New System.Drawing.Size(435, 31)
        TXT_FC_DistanceTravelled.TabIndex = 2322
        TXT_FC_DistanceTravelled.Text = "DISTANCE TRAVELLED"
        TXT_FC_DistanceTravelled.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_FC_ShipyardSales
        '
        Value_FC_ShipyardSales.BackColor = System.Drawing.Color.Black
        Value_FC_ShipyardSales.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_ShipyardSales.ForeColor = System.Drawing.Color.White
        Value_FC_ShipyardSales.Location = New System.Drawing.Point(1358, 2115)
        Value_FC_ShipyardSales.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_ShipyardSales.Name = "Value_FC_ShipyardSales"
        Value_FC_ShipyardSales.Size = New System.Drawing.Size(435, 31)
        Value_FC_ShipyardSales.TabIndex = 2325
        Value_FC_ShipyardSales.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FC_StolenProfit
        '
        Value_FC_StolenProfit.BackColor = System.Drawing.Color.Black
        Value_FC_StolenProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_StolenProfit.ForeColor = System.Drawing.Color.White
        Value_FC_StolenProfit.Location = New System.Drawing.Point(1358, 1931)
        Value_FC_StolenProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_StolenProfit.Name = "Value_FC_StolenProfit"
        Value_FC_StolenProfit.Size = New System.Drawing.Size(435, 31)
        Value_FC_StolenProfit.TabIndex = 2317
        Value_FC_StolenProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FC_Hyperjumps
        '
        Value_FC_Hyperjumps.BackColor = System.Drawing.Color.Black
        Value_FC_Hyperjumps.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_Hyperjumps.ForeColor = System.Drawing.Color.White
        Value_FC_Hyperjumps.Location = New System.Drawing.Point(1358, 2069)
        Value_FC_Hyperjumps.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_Hyperjumps.Name = "Value_FC_Hyperjumps"
        Value_FC_Hyperjumps.Size = New System.Drawing.Size(435, 31)
        Value_FC_Hyperjumps.TabIndex = 2323
        Value_FC_Hyperjumps.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FC_TradeSpend
        '
        Value_FC_TradeSpend.BackColor = System.Drawing.Color.Black
        Value_FC_TradeSpend.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_TradeSpend.ForeColor = System.Drawing.Color.White
        Value_FC_TradeSpend.Location = New System.Drawing.Point(1358, 1885)
        Value_FC_TradeSpend.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_TradeSpend.Name = "Value_FC_TradeSpend"
        Value_FC_TradeSpend.Size = New System.Drawing.Size(435, 31)
        Value_FC_TradeSpend.TabIndex = 2316
        Value_FC_TradeSpend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FC_StolenSpend
        '
        Value_FC_StolenSpend.BackColor = System.Drawing.Color.Black
        Value_FC_StolenSpend.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_StolenSpend.ForeColor = System.Drawing.Color.White
        Value_FC_StolenSpend.Location = New System.Drawing.Point(1358, 1977)
        Value_FC_StolenSpend.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_StolenSpend.Name = "Value_FC_StolenSpend"
        Value_FC_StolenSpend.Size = New System.Drawing.Size(435, 31)
        Value_FC_StolenSpend.TabIndex = 2321
        Value_FC_StolenSpend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FC_TradeProfit
        '
        Value_FC_TradeProfit.BackColor = System.Drawing.Color.Black
        Value_FC_TradeProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_TradeProfit.ForeColor = System.Drawing.Color.White
        Value_FC_TradeProfit.Location = New System.Drawing.Point(1358, 1838)
        Value_FC_TradeProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_TradeProfit.Name = "Value_FC_TradeProfit"
        Value_FC_TradeProfit.Size = New System.Drawing.Size(435, 31)
        Value_FC_TradeProfit.TabIndex = 2315
        Value_FC_TradeProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_FC_ShipyardSales
        '
        TXT_FC_ShipyardSales.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_ShipyardSales.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_ShipyardSales.ForeColor = System.Drawing.Color.Black
        TXT_FC_ShipyardSales.Location = New System.Drawing.Point(922, 2115)
        TXT_FC_ShipyardSales.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_ShipyardSales.Name = "TXT_FC_ShipyardSales"
        TXT_FC_ShipyardSales.Size = New System.Drawing.Size(435, 31)
        TXT_FC_ShipyardSales.TabIndex = 2320
        TXT_FC_ShipyardSales.Text = "SHIPYARD SALES"
        TXT_FC_ShipyardSales.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_FC_Import
        '
        Value_FC_Import.BackColor = System.Drawing.Color.Black
        Value_FC_Import.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_Import.ForeColor = System.Drawing.Color.White
        Value_FC_Import.Location = New System.Drawing.Point(1358, 1792)
        Value_FC_Import.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_Import.Name = "Value_FC_Import"
        Value_FC_Import.Size = New System.Drawing.Size(435, 31)
        Value_FC_Import.TabIndex = 2314
        Value_FC_Import.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_FC_Hyperjumps
        '
        TXT_FC_Hyperjumps.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_Hyperjumps.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_Hyperjumps.ForeColor = System.Drawing.Color.Black
        TXT_FC_Hyperjumps.Location = New System.Drawing.Point(922, 2069)
        TXT_FC_Hyperjumps.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_Hyperjumps.Name = "TXT_FC_Hyperjumps"
        TXT_FC_Hyperjumps.Size = New System.Drawing.Size(435, 31)
        TXT_FC_Hyperjumps.TabIndex = 2319
        TXT_FC_Hyperjumps.Text = "TOTAL HYPERSPACE JUMPS"
        TXT_FC_Hyperjumps.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_FC_Export
        '
        Value_FC_Export.BackColor = System.Drawing.Color.Black
        Value_FC_Export.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_FC_Export.ForeColor = System.Drawing.Color.White
        Value_FC_Export.Location = New System.Drawing.Point(1358, 1746)
        Value_FC_Export.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_FC_Export.Name = "Value_FC_Export"
        Value_FC_Export.Size = New System.Drawing.Size(435, 31)
        Value_FC_Export.TabIndex = 2313
        Value_FC_Export.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_FC_StolenSpend
        '
        TXT_FC_StolenSpend.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_StolenSpend.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_StolenSpend.ForeColor = System.Drawing.Color.Black
        TXT_FC_StolenSpend.Location = New System.Drawing.Point(922, 1977)
        TXT_FC_StolenSpend.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_StolenSpend.Name = "TXT_FC_StolenSpend"
        TXT_FC_StolenSpend.Size = New System.Drawing.Size(435, 31)
        TXT_FC_StolenSpend.TabIndex = 2318
        TXT_FC_StolenSpend.Text = "STOLEN SPEND TOTAL"
        TXT_FC_StolenSpend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FC_StolenProfit
        '
        TXT_FC_StolenProfit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_StolenProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_StolenProfit.ForeColor = System.Drawing.Color.Black
        TXT_FC_StolenProfit.Location = New System.Drawing.Point(922, 1931)
        TXT_FC_StolenProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_StolenProfit.Name = "TXT_FC_StolenProfit"
        TXT_FC_StolenProfit.Size = New System.Drawing.Size(435, 31)
        TXT_FC_StolenProfit.TabIndex = 2312
        TXT_FC_StolenProfit.Text = "STOLEN PROFIT TOTAL"
        TXT_FC_StolenProfit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FC_TradeSpend
        '
        TXT_FC_TradeSpend.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_TradeSpend.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_FC_TradeSpend.ForeColor = System.Drawing.Color.Black
        TXT_FC_TradeSpend.Location = New System.Drawing.Point(922, 1885)
        TXT_FC_TradeSpend.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_FC_TradeSpend.Name = "TXT_FC_TradeSpend"
        TXT_FC_TradeSpend.Size = New System.Drawing.Size(435, 31)
        TXT_FC_TradeSpend.TabIndex = 2311
        TXT_FC_TradeSpend.Text = "TRADE SPEND TOTAL"
        TXT_FC_TradeSpend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FC_TradeProfit
        '
        TXT_FC_TradeProfit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_FC_TradeProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
