Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        '
        'TXT_BondsProfit
        '
        Me.TXT_BondsProfit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_AssCount
        '
        Me.TXT_AssCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_AssCount.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_AssCount.ForeColor = System.Drawing.Color.Black
        Me.TXT_AssCount.Location = New System.Drawing.Point(9, 254)
        Me.TXT_AssCount.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_AssCount.Name = "TXT_AssCount"
        Me.TXT_AssCount.Size = New System.Drawing.Size(435, 31)
        Me.TXT_AssCount.TabIndex = 1618
        Me.TXT_AssCount.Text = "ASSASSINATIONS"
        Me.TXT_AssCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_AssProfit
        '
        Me.TXT_AssProfit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_AssProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_AssProfit.ForeColor = System.Drawing.Color.Black
        Me.TXT_AssProfit.Location = New System.Drawing.Point(9, 300)
        Me.TXT_AssProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_AssProfit.Name = "TXT_AssProfit"
        Me.TXT_AssProfit.Size = New System.Drawing.Size(435, 31)
        Me.TXT_AssProfit.TabIndex = 1619
        Me.TXT_AssProfit.Text = "ASSASSINATIONS PROFIT"
        Me.TXT_AssProfit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_HightestReward
        '
        Me.TXT_HightestReward.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HightestReward.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HightestReward.ForeColor = System.Drawing.Color.Black
        Me.TXT_HightestReward.Location = New System.Drawing.Point(9, 392)
        Me.TXT_HightestReward.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_HightestReward.Name = "TXT_HightestReward"
        Me.TXT_HightestReward.Size = New System.Drawing.Size(435, 31)
        Me.TXT_HightestReward.TabIndex = 1620
        Me.TXT_HightestReward.Text = "HIGHEST SINGLE REWARD"
        Me.TXT_HightestReward.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SkimmerKilled
        '
        Me.TXT_SkimmerKilled.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SkimmerKilled.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SkimmerKilled.ForeColor = System.Drawing.Color.Black
        Me.TXT_SkimmerKilled.Location = New System.Drawing.Point(9, 346)
        Me.TXT_SkimmerKilled.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_SkimmerKilled.Name = "TXT_SkimmerKilled"
        Me.TXT_SkimmerKilled.Size = New System.Drawing.Size(435, 31)
        Me.TXT_SkimmerKilled.TabIndex = 1621
        Me.TXT_SkimmerKilled.Text = "SKIMMER KILLED"
        Me.TXT_SkimmerKilled.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BountiesClaimed
        '
        Me.Value_BountiesClaimed.BackColor = System.Drawing.Color.Black
        Me.Value_BountiesClaimed.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BountiesClaimed.ForeColor = System.Drawing.Color.White
        Me.Value_BountiesClaimed.Location = New System.Drawing.Point(444, 69)
        Me.Value_BountiesClaimed.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BountiesClaimed.Name = "Value_BountiesClaimed"
        Me.Value_BountiesClaimed.Size = New System.Drawing.Size(435, 31)
        Me.Value_BountiesClaimed.TabIndex = 1622
        Me.Value_BountiesClaimed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_BountiesProfit
        '
        Me.Value_BountiesProfit.BackColor = System.Drawing.Color.Black
        Me.Value_BountiesProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BountiesProfit.ForeColor = System.Drawing.Color.White
        Me.Value_BountiesProfit.Location = New System.Drawing.Point(444, 115)
        Me.Value_BountiesProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BountiesProfit.Name = "Value_BountiesProfit"
        Me.Value_BountiesProfit.Size = New System.Drawing.Size(435, 31)
        Me.Value_BountiesProfit.TabIndex = 1623
        Me.Value_BountiesProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_BondsClaimed
        '
        Me.Value_BondsClaimed.BackColor = System.Drawing.Color.Black
        Me.Value_BondsClaimed.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BondsClaimed.ForeColor = System.Drawing.Color.White
        Me.Value_BondsClaimed.Location = New System.Drawing.Point(444, 208)
        Me.Value_BondsClaimed.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BondsClaimed.Name = "Value_BondsClaimed"
        Me.Value_BondsClaimed.Size = New System.Drawing.Size(435, 31)
        Me.Value_BondsClaimed.TabIndex = 1624
        Me.Value_BondsClaimed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_BondsProfit
        '
        Me.Value_BondsProfit.BackColor = System.Drawing.Color.Black
        Me.Value_BondsProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BondsProfit.ForeColor = System.Drawing.Color.White
        Me.Value_BondsProfit.Location = New System.Drawing.Point(444, 162)
        Me.Value_BondsProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BondsProfit.Name = "Value_BondsProfit"
        Me.Value_BondsProfit.Size = New System.Drawing.Size(435, 31)
        Me.Value_BondsProfit.TabIndex = 1625
        Me.Value_BondsProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_AssCount
        '
        Me.Value_AssCount.BackColor = System.Drawing.Color.Black
        Me.Value_AssCount.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_AssCount.ForeColor = System.Drawing.Color.White
        Me.Value_AssCount.Location = New System.Drawing.Point(444, 254)
        Me.Value_AssCount.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_AssCount.Name = "Value_AssCount"
        Me.Value_AssCount.Size = New System.Drawing.Size(435, 31)
        Me.Value_AssCount.TabIndex = 1626
        Me.Value_AssCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_AssProfit
        '
        Me.Value_AssProfit.BackColor = System.Drawing.Color.Black
        Me.Value_AssProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_AssProfit.ForeColor = System.Drawing.Color.White
        Me.Value_AssProfit.Location = New System.Drawing.Point(444, 300)
        Me.Value_AssProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_AssProfit.Name = "Value_AssProfit"
        Me.Value_AssProfit.Size = New System.Drawing.Size(435, 31)
        Me.Value_AssProfit.TabIndex = 1627
        Me.Value_AssProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_HightestReward
        '
        Me.Value_HightestReward.BackColor = System.Drawing.Color.Black
        Me.Value_HightestReward.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HightestReward.ForeColor = System.Drawing.Color.White
        Me.Value_HightestReward.Location = New System.Drawing.Point(444, 392)
        Me.Value_HightestReward.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_HightestReward.Name = "Value_HightestReward"
        Me.Value_HightestReward.Size = New System.Drawing.Size(435, 31)
        Me.Value_HightestReward.TabIndex = 1628
        Me.Value_HightestReward.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_SkimmerKilled
        '
        Me.Value_SkimmerKilled.BackColor = System.Drawing.Color.Black
        Me.Value_SkimmerKilled.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SkimmerKilled.ForeColor = System.Drawing.Color.White
        Me.Value_SkimmerKilled.Location = New System.Drawing.Point(444, 346)
        Me.Value_SkimmerKilled.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SkimmerKilled.Name = "Value_SkimmerKilled"
        Me.Value_SkimmerKilled.Size = New System.Drawing.Size(435, 31)
        Me.Value_SkimmerKilled.TabIndex = 1629
        Me.Value_SkimmerKilled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Notoriety
        '
        Me.TXT_Notoriety.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Notoriety.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Notoriety.ForeColor = System.Drawing.Color.Black
        Me.TXT_Notoriety.Location = New System.Drawing.Point(922, 69)
        Me.TXT_Notoriety.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Notoriety.Name = "TXT_Notoriety"
        Me.TXT_Notoriety.Size = New System.Drawing.Size(435, 31)
        Me.TXT_Notoriety.TabIndex = 1631
        Me.TXT_Notoriety.Text = "NOTORIETY"
        Me.TXT_Notoriety.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Crimes
        '
        Me.TXT_Crimes.BackColor = System.Drawing.Color.Black
        Me.TXT_Crimes.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Crimes.ForeColor = System.Drawing.Color.White
        Me.TXT_Crimes.Location = New System.Drawing.Point(922, 14)
        Me.TXT_Crimes.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Crimes.Name = "TXT_Crimes"
        Me.TXT_Crimes.Size = New System.Drawing.Size(870, 45)
        Me.TXT_Crimes.TabIndex = 1632
        Me.TXT_Crimes.Text = "CRIMES"
        Me.TXT_Crimes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(922, 54)
        Me.Label46.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(870, 3)
        Me.Label46.TabIndex = 1630
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_FinesCount
        '
        Me.TXT_FinesCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FinesCount.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FinesCount.ForeColor = System.Drawing.Color.Black
        Me.TXT_FinesCount.Location = New System.Drawing.Point(922, 115)
        Me.TXT_FinesCount.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_FinesCount.Name = "TXT_FinesCount"
        Me.TXT_FinesCount.Size = New System.Drawing.Size(435, 31)
        Me.TXT_FinesCount.TabIndex = 1635
        Me.TXT_FinesCount.Text = "FINES COUNT"
        Me.TXT_FinesCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FinesTotal
        '
        Me.TXT_FinesTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FinesTotal.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FinesTotal.ForeColor = System.Drawing.Color.Black
        Me.TXT_FinesTotal.Location = New System.Drawing.Point(922, 162)
        Me.TXT_FinesTotal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_FinesTotal.Name = "TXT_FinesTotal"
        Me.TXT_FinesTotal.Size = New System.Drawing.Size(435, 31)
        Me.TXT_FinesTotal.TabIndex = 1636
        Me.TXT_FinesTotal.Text = "FINES TOTAL"
        Me.TXT_FinesTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BountiesReceived
        '
        Me.TXT_BountiesReceived.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BountiesReceived.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BountiesReceived.ForeColor = System.Drawing.Color.Black
        Me.TXT_BountiesReceived.Location = New System.Drawing.Point(924, 208)
        Me.TXT_BountiesReceived.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BountiesReceived.Name = "TXT_BountiesReceived"
        Me.TXT_BountiesReceived.Size = New System.Drawing.Size(435, 31)
        Me.TXT_BountiesReceived.TabIndex = 1637
        Me.TXT_BountiesReceived.Text = "BOUNTIES RECEIVED"
        Me.TXT_BountiesReceived.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BountiesTotal
        '
        Me.TXT_BountiesTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BountiesTotal.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BountiesTotal.ForeColor = System.Drawing.Color.Black
        Me.TXT_BountiesTotal.Location = New System.Drawing.Point(924, 254)
        Me.TXT_BountiesTotal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BountiesTotal.Name = "TXT_BountiesTotal"
        Me.TXT_BountiesTotal.Size = New System.Drawing.Size(435, 31)
        Me.TXT_BountiesTotal.TabIndex = 1638
        Me.TXT_BountiesTotal.Text = "BOUNTIES TOTAL"
        Me.TXT_BountiesTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_HighestBounty
        '
        Me.TXT_HighestBounty.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HighestBounty.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HighestBounty.ForeColor = System.Drawing.Color.Black
        Me.TXT_HighestBounty.Location = New System.Drawing.Point(924, 300)
        Me.TXT_HighestBounty.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_HighestBounty.Name = "TXT_HighestBounty"
        Me.TXT_HighestBounty.Size = New System.Drawing.Size(435, 31)
        Me.TXT_HighestBounty.TabIndex = 1639
        Me.TXT_HighestBounty.Text = "HIGHEST BOUNTY ON YOUR HEAD"
        Me.TXT_HighestBounty.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Notoriety
        '
        Me.Value_Notoriety.BackColor = System.Drawing.Color.Black
        Me.Value_Notoriety.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Notoriety.ForeColor = System.Drawing.Color.White
        Me.Value_Notoriety.Location = New System.Drawing.Point(1358, 69)
        Me.Value_Notoriety.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Notoriety.Name = "Value_Notoriety"
        Me.Value_Notoriety.Size = New System.Drawing.Size(435, 31)
        Me.Value_Notoriety.TabIndex = 1642
        Me.Value_Notoriety.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FinesCount
        '
        Me.Value_FinesCount.BackColor = System.Drawing.Color.Black
        Me.Value_FinesCount.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FinesCount.ForeColor = System.Drawing.Color.White
        Me.Value_FinesCount.Location = New System.Drawing.Point(1358, 115)
        Me.Value_FinesCount.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_FinesCount.Name = "Value_FinesCount"
        Me.Value_FinesCount.Size = New System.Drawing.Size(435, 31)
        Me.Value_FinesCount.TabIndex = 1643
        Me.Value_FinesCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FinesTotal
        '
        Me.Value_FinesTotal.BackColor = System.Drawing.Color.Black
        Me.Value_FinesTotal.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FinesTotal.ForeColor = System.Drawing.Color.White
        Me.Value_FinesTotal.Location = New System.Drawing.Point(1358, 162)
        Me.Value_FinesTotal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_FinesTotal.Name = "Value_FinesTotal"
        Me.Value_FinesTotal.Size = New System.Drawing.Size(435, 31)
        Me.Value_FinesTotal.TabIndex = 1644
        Me.Value_FinesTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_BountiesReceived
        '
        Me.Value_BountiesReceived.BackColor = System.Drawing.Color.Black
        Me.Value_BountiesReceived.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BountiesReceived.ForeColor = System.Drawing.Color.White
        Me.Value_BountiesReceived.Location = New System.Drawing.Point(1359, 208)
        Me.Value_BountiesReceived.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BountiesReceived.Name = "Value_BountiesReceived"
        Me.Value_BountiesReceived.Size = New System.Drawing.Size(435, 31)
        Me.Value_BountiesReceived.TabIndex = 1645
        Me.Value_BountiesReceived.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_BountiesTotal
        '
        Me.Value_BountiesTotal.BackColor = System.Drawing.Color.Black
        Me.Value_BountiesTotal.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BountiesTotal.ForeColor = System.Drawing.Color.White
        Me.Value_BountiesTotal.Location = New System.Drawing.Point(1359, 254)
        Me.Value_BountiesTotal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BountiesTotal.Name = "Value_BountiesTotal"
        Me.Value_BountiesTotal.Size = New System.Drawing.Size(435, 31)
        Me.Value_BountiesTotal.TabIndex = 1646
        Me.Value_BountiesTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_HighestBounty
        '
        Me.Value_HighestBounty.BackColor = System.Drawing.Color.Black
        Me.Value_HighestBounty.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HighestBounty.ForeColor = System.Drawing.Color.White
        Me.Value_HighestBounty.Location = New System.Drawing.Point(1359, 300)
        Me.Value_HighestBounty.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_HighestBounty.Name = "Value_HighestBounty"
        Me.Value_HighestBounty.Size = New System.Drawing.Size(435, 31)
        Me.Value_HighestBounty.TabIndex = 1647
        Me.Value_HighestBounty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_BMTrades
        '
        Me.TXT_BMTrades.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BMTrades.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BMTrades.ForeColor = System.Drawing.Color.Black
        Me.TXT_BMTrades.Location = New System.Drawing.Point(9, 523)
        Me.TXT_BMTrades.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BMTrades.Name = "TXT_BMTrades"
        Me.TXT_BMTrades.Size = New System.Drawing.Size(435, 31)
        Me.TXT_BMTrades.TabIndex = 1649
        Me.TXT_BMTrades.Text = "BLACK MARKET TRADES"
        Me.TXT_BMTrades.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Smuggle
        '
        Me.TXT_Smuggle.BackColor = System.Drawing.Color.Black
        Me.TXT_Smuggle.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Smuggle.ForeColor = System.Drawing.Color.White
        Me.TXT_Smuggle.Location = New System.Drawing.Point(9, 468)
        Me.TXT_Smuggle.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Smuggle.Name = "TXT_Smuggle"
        Me.TXT_Smuggle.Size = New System.Drawing.Size(870, 45)
        Me.TXT_Smuggle.TabIndex = 1650
        Me.TXT_Smuggle.Text = "SMUGGLING"
        Me.TXT_Smuggle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(9, 508)
        Me.Label56.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(870, 3)
        Me.Label56.TabIndex = 1648
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_BMProfits
        '
        Me.TXT_BMProfits.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BMProfits.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BMProfits.ForeColor = System.Drawing.Color.Black
        Me.TXT_BMProfits.Location = New System.Drawing.Point(9, 569)
        Me.TXT_BMProfits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BMProfits.Name = "TXT_BMProfits"
        Me.TXT_BMProfits.Size = New System.Drawing.Size(435, 31)
        Me.TXT_BMProfits.TabIndex = 1651
        Me.TXT_BMProfits.Text = "BLACK MARKET PROFITS"
        Me.TXT_BMProfits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_ResSmuggled
        '
        Me.TXT_ResSmuggled.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ResSmuggled.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ResSmuggled.ForeColor = System.Drawing.Color.Black
        Me.TXT_ResSmuggled.Location = New System.Drawing.Point(9, 615)
        Me.TXT_ResSmuggled.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ResSmuggled.Name = "TXT_ResSmuggled"
        Me.TXT_ResSmuggled.Size = New System.Drawing.Size(435, 31)
        Me.TXT_ResSmuggled.TabIndex = 1652
        Me.TXT_ResSmuggled.Text = "RESOURCES SMUGGLED"
        Me.TXT_ResSmuggled.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BMAverage
        '
        Me.TXT_BMAverage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BMAverage.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BMAverage.ForeColor = System.Drawing.Color.Black
        Me.TXT_BMAverage.Location = New System.Drawing.Point(9, 662)
        Me.TXT_BMAverage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BMAverage.Name = "TXT_BMAverage"
        Me.TXT_BMAverage.Size = New System.Drawing.Size(435, 31)
        Me.TXT_BMAverage.TabIndex = 1653
        Me.TXT_BMAverage.Text = "AVERAGE PROFIT"
        Me.TXT_BMAverage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BMHighest
        '
        Me.TXT_BMHighest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BMHighest.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BMHighest.ForeColor = System.Drawing.Color.Black
        Me.TXT_BMHighest.Location = New System.Drawing.Point(9, 708)
        Me.TXT_BMHighest.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BMHighest.Name = "TXT_BMHighest"
        Me.TXT_BMHighest.Size = New System.Drawing.Size(435, 31)
        Me.TXT_BMHighest.TabIndex = 1654
        Me.TXT_BMHighest.Text = "HIGHEST PROFIT"
        Me.TXT_BMHighest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BMTrades
        '
        Me.Value_BMTrades.BackColor = System.Drawing.Color.Black
        Me.Value_BMTrades.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BMTrades.ForeColor = System.Drawing.Color.White
        Me.Value_BMTrades.Location = New System.Drawing.Point(444, 523)
        Me.Value_BMTrades.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BMTrades.Name = "Value_BMTrades"
        Me.Value_BMTrades.Size = New System.Drawing.Size(435, 31)
        Me.Value_BMTrades.TabIndex = 1656
        Me.Value_BMTrades.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_BMProfits
        '
        Me.Value_BMProfits.BackColor = System.Drawing.Color.Black
        Me.Value_BMProfits.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BMProfits.ForeColor = System.Drawing.Color.White
        Me.Value_BMProfits.Location = New System.Drawing.Point(444, 569)
        Me.Value_BMProfits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BMProfits.Name = "Value_BMProfits"
        Me.Value_BMProfits.Size = New System.Drawing.Size(435, 31)
        Me.Value_BMProfits.TabIndex = 1657
        Me.Value_BMProfits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_ResSmuggled
        '
        Me.Value_ResSmuggled.BackColor = System.Drawing.Color.Black
        Me.Value_ResSmuggled.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ResSmuggled.ForeColor = System.Drawing.Color.White
        Me.Value_ResSmuggled.Location = New System.Drawing.Point(444, 615)
        Me.Value_ResSmuggled.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ResSmuggled.Name = "Value_ResSmuggled"
        Me.Value_ResSmuggled.Size = New System.Drawing.Size(435, 31)
        Me.Value_ResSmuggled.TabIndex = 1658
        Me.Value_ResSmuggled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_BMAverage
        '
        Me.Value_BMAverage.BackColor = System.Drawing.Color.Black
        Me.Value_BMAverage.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BMAverage.ForeColor = System.Drawing.Color.White
        Me.Value_BMAverage.Location = New System.Drawing.Point(444, 662)
        Me.Value_BMAverage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BMAverage.Name = "Value_BMAverage"
        Me.Value_BMAverage.Size = New System.Drawing.Size(435, 31)
        Me.Value_BMAverage.TabIndex = 1659
        Me.Value_BMAverage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_BMHighest
        '
        Me.Value_BMHighest.BackColor = System.Drawing.Color.Black
        Me.Value_BMHighest.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BMHighest.ForeColor = System.Drawing.Color.White
        Me.Value_BMHighest.Location = New System.Drawing.Point(444, 708)
        Me.Value_BMHighest.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BMHighest.Name = "Value_BMHighest"
        Me.Value_BMHighest.Size = New System.Drawing.Size(435, 31)
        Me.Value_BMHighest.TabIndex = 1660
        Me.Value_BMHighest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_MTrades
        '
        Me.TXT_MTrades.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MTrades.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MTrades.ForeColor = System.Drawing.Color.Black
        Me.TXT_MTrades.Location = New System.Drawing.Point(922, 523)
        Me.TXT_MTrades.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MTrades.Name = "TXT_MTrades"
        Me.TXT_MTrades.Size = New System.Drawing.Size(435, 31)
        Me.TXT_MTrades.TabIndex = 1663
        Me.TXT_MTrades.Text = "MARKET TRADES"
        Me.TXT_MTrades.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Trading
        '
        Me.TXT_Trading.BackColor = System.Drawing.Color.Black
        Me.TXT_Trading.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Trading.ForeColor = System.Drawing.Color.White
        Me.TXT_Trading.Location = New System.Drawing.Point(922, 468)
        Me.TXT_Trading.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Trading.Name = "TXT_Trading"
        Me.TXT_Trading.Size = New System.Drawing.Size(870, 45)
        Me.TXT_Trading.TabIndex = 1664
        Me.TXT_Trading.Text = "TRADING"
        Me.TXT_Trading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label98.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(922, 508)
        Me.Label98.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(870, 3)
        Me.Label98.TabIndex = 1662
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MProfits
        '
        Me.TXT_MProfits.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MProfits.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MProfits.ForeColor = System.Drawing.Color.Black
        Me.TXT_MProfits.Location = New System.Drawing.Point(922, 569)
        Me.TXT_MProfits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MProfits.Name = "TXT_MProfits"
        Me.TXT_MProfits.Size = New System.Drawing.Size(435, 31)
        Me.TXT_MProfits.TabIndex = 1665
        Me.TXT_MProfits.Text = "MARKET PROFITS"
        Me.TXT_MProfits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_ResTransported
        '
        Me.TXT_ResTransported.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ResTransported.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ResTransported.ForeColor = System.Drawing.Color.Black
        Me.TXT_ResTransported.Location = New System.Drawing.Point(922, 615)
        Me.TXT_ResTransported.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ResTransported.Name = "TXT_ResTransported"
        Me.TXT_ResTransported.Size = New System.Drawing.Size(435, 31)
        Me.TXT_ResTransported.TabIndex = 1666
        Me.TXT_ResTransported.Text = "RESOURCES TRANSPORTED"
        Me.TXT_ResTransported.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MAverage
        '
        Me.TXT_MAverage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MAverage.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MAverage.ForeColor = System.Drawing.Color.Black
        Me.TXT_MAverage.Location = New System.Drawing.Point(922, 662)
        Me.TXT_MAverage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MAverage.Name = "TXT_MAverage"
        Me.TXT_MAverage.Size = New System.Drawing.Size(435, 31)
        Me.TXT_MAverage.TabIndex = 1667
        Me.TXT_MAverage.Text = "AVERAGE PROFIT"
        Me.TXT_MAverage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MHighest
        '
        Me.TXT_MHighest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MHighest.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MHighest.ForeColor = System.Drawing.Color.Black
        Me.TXT_MHighest.Location = New System.Drawing.Point(922, 708)
        Me.TXT_MHighest.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MHighest.Name = "TXT_MHighest"
        Me.TXT_MHighest.Size = New System.Drawing.Size(435, 31)
        Me.TXT_MHighest.TabIndex = 1668
        Me.TXT_MHighest.Text = "HIGHEST PROFIT"
        Me.TXT_MHighest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_MTrades
        '
        Me.Value_MTrades.BackColor = System.Drawing.Color.Black
        Me.Value_MTrades.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MTrades.ForeColor = System.Drawing.Color.White
        Me.Value_MTrades.Location = New System.Drawing.Point(1356, 523)
        Me.Value_MTrades.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MTrades.Name = "Value_MTrades"
        Me.Value_MTrades.Size = New System.Drawing.Size(435, 31)
        Me.Value_MTrades.TabIndex = 1669
        Me.Value_MTrades.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_MProfits
        '
        Me.Value_MProfits.BackColor = System.Drawing.Color.Black
        Me.Value_MProfits.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MProfits.ForeColor = System.Drawing.Color.White
        Me.Value_MProfits.Location = New System.Drawing.Point(1356, 569)
        Me.Value_MProfits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MProfits.Name = "Value_MProfits"
        Me.Value_MProfits.Size = New System.Drawing.Size(435, 31)
        Me.Value_MProfits.TabIndex = 1670
        Me.Value_MProfits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_ResTransported
        '
        Me.Value_ResTransported.BackColor = System.Drawing.Color.Black
        Me.Value_ResTransported.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ResTransported.ForeColor = System.Drawing.Color.White
        Me.Value_ResTransported.Location = New System.Drawing.Point(1356, 615)
        Me.Value_ResTransported.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ResTransported.Name = "Value_ResTransported"
        Me.Value_ResTransported.Size = New System.Drawing.Size(435, 31)
        Me.Value_ResTransported.TabIndex = 1671
        Me.Value_ResTransported.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_MAverage
        '
        Me.Value_MAverage.BackColor = System.Drawing.Color.Black
        Me.Value_MAverage.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MAverage.ForeColor = System.Drawing.Color.White
        Me.Value_MAverage.Location = New System.Drawing.Point(1356, 662)
        Me.Value_MAverage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MAverage.Name = "Value_MAverage"
        Me.Value_MAverage.Size = New System.Drawing.Size(435, 31)
        Me.Value_MAverage.TabIndex = 1672
        Me.Value_MAverage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_MHighest
        '
        Me.Value_MHighest.BackColor = System.Drawing.Color.Black
        Me.Value_MHighest.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MHighest.ForeColor = System.Drawing.Color.White
        Me.Value_MHighest.Location = New System.Drawing.Point(1356, 708)
        Me.Value_MHighest.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MHighest.Name = "Value_MHighest"
        Me.Value_MHighest.Size = New System.Drawing.Size(435, 31)
        Me.Value_MHighest.TabIndex = 1673
        Me.Value_MHighest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_MineProfit
        '
        Me.TXT_MineProfit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MineProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MineProfit.ForeColor = System.Drawing.Color.Black
        Me.TXT_MineProfit.Location = New System.Drawing.Point(922, 837)
        Me.TXT_MineProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MineProfit.Name = "TXT_MineProfit"
        Me.TXT_MineProfit.Size = New System.Drawing.Size(435, 31)
        Me.TXT_MineProfit.TabIndex = 1676
        Me.TXT_MineProfit.Text = "MINING PROFIT"
        Me.TXT_MineProfit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Mining
        '
        Me.TXT_Mining.BackColor = System.Drawing.Color.Black
        Me.TXT_Mining.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Mining.ForeColor = System.Drawing.Color.White
        Me.TXT_Mining.Location = New System.Drawing.Point(922, 783)
        Me.TXT_Mining.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Mining.Name = "TXT_Mining"
        Me.TXT_Mining.Size = New System.Drawing.Size(870, 45)
        Me.TXT_Mining.TabIndex = 1677
        Me.TXT_Mining.Text = "MINING"
        Me.TXT_Mining.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label114.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(922, 823)
        Me.Label114.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(870, 3)
        Me.Label114.TabIndex = 1675
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MineQTY
        '
        Me.TXT_MineQTY.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MineQTY.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MineQTY.ForeColor = System.Drawing.Color.Black
        Me.TXT_MineQTY.Location = New System.Drawing.Point(922, 883)
        Me.TXT_MineQTY.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MineQTY.Name = "TXT_MineQTY"
        Me.TXT_MineQTY.Size = New System.Drawing.Size(435, 31)
        Me.TXT_MineQTY.TabIndex = 1678
        Me.TXT_MineQTY.Text = "QUANTITY MINED"
        Me.TXT_MineQTY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Materials
        '
        Me.TXT_Materials.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Materials.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Materials.ForeColor = System.Drawing.Color.Black
        Me.TXT_Materials.Location = New System.Drawing.Point(922, 929)
        Me.TXT_Materials.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Materials.Name = "TXT_Materials"
        Me.TXT_Materials.Size = New System.Drawing.Size(435, 31)
        Me.TXT_Materials.TabIndex = 1679
        Me.TXT_Materials.Text = "MATERIALS COLLECTED"
        Me.TXT_Materials.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_MineProfit
        '
        Me.Value_MineProfit.BackColor = System.Drawing.Color.Black
        Me.Value_MineProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MineProfit.ForeColor = System.Drawing.Color.White
        Me.Value_MineProfit.Location = New System.Drawing.Point(1358, 837)
        Me.Value_MineProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MineProfit.Name = "Value_MineProfit"
        Me.Value_MineProfit.Size = New System.Drawing.Size(435, 31)
        Me.Value_MineProfit.TabIndex = 1682
        Me.Value_MineProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_MineQTY
        '
        Me.Value_MineQTY.BackColor = System.Drawing.Color.Black
        Me.Value_MineQTY.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MineQTY.ForeColor = System.Drawing.Color.White
        Me.Value_MineQTY.Location = New System.Drawing.Point(1358, 883)
        Me.Value_MineQTY.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MineQTY.Name = "Value_MineQTY"
        Me.Value_MineQTY.Size = New System.Drawing.Size(435, 31)
        Me.Value_MineQTY.TabIndex = 1683
        Me.Value_MineQTY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Materials
        '
        Me.Value_Materials.BackColor = System.Drawing.Color.Black
        Me.Value_Materials.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Materials.ForeColor = System.Drawing.Color.White
        Me.Value_Materials.Location = New System.Drawing.Point(1358, 929)
        Me.Value_Materials.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Materials.Name = "Value_Materials"
        Me.Value_Materials.Size = New System.Drawing.Size(435, 31)
        Me.Value_Materials.TabIndex = 1684
        Me.Value_Materials.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SystemsVisited
        '
        Me.TXT_SystemsVisited.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemsVisited.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemsVisited.ForeColor = System.Drawing.Color.Black
        Me.TXT_SystemsVisited.Location = New System.Drawing.Point(9, 837)
        Me.TXT_SystemsVisited.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_SystemsVisited.Name = "TXT_SystemsVisited"
        Me.TXT_SystemsVisited.Size = New System.Drawing.Size(435, 31)
        Me.TXT_SystemsVisited.TabIndex = 1687
        Me.TXT_SystemsVisited.Text = "STAR SYSTEMS VISITED"
        Me.TXT_SystemsVisited.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Explorations
        '
        Me.TXT_Explorations.BackColor = System.Drawing.Color.Black
        Me.TXT_Explorations.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Explorations.ForeColor = System.Drawing.Color.White
        Me.TXT_Explorations.Location = New System.Drawing.Point(8, 783)
        Me.TXT_Explorations.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Explorations.Name = "TXT_Explorations"
        Me.TXT_Explorations.Size = New System.Drawing.Size(870, 45)
        Me.TXT_Explorations.TabIndex = 1688
        Me.TXT_Explorations.Text = "EXPLORATION"
        Me.TXT_Explorations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label125.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.Location = New System.Drawing.Point(9, 823)
        Me.Label125.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(870, 3)
        Me.Label125.TabIndex = 1686
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_EProfits
        '
        Me.TXT_EProfits.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_EProfits.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_EProfits.ForeColor = System.Drawing.Color.Black
        Me.TXT_EProfits.Location = New System.Drawing.Point(9, 883)
        Me.TXT_EProfits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_EProfits.Name = "TXT_EProfits"
        Me.TXT_EProfits.Size = New System.Drawing.Size(435, 31)
        Me.TXT_EProfits.TabIndex = 1689
        Me.TXT_EProfits.Text = "EXPLORATION PROFITS"
        Me.TXT_EProfits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Scan2
        '
        Me.TXT_Scan2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Scan2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Scan2.ForeColor = System.Drawing.Color.Black
        Me.TXT_Scan2.Location = New System.Drawing.Point(9, 929)
        Me.TXT_Scan2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Scan2.Name = "TXT_Scan2"
        Me.TXT_Scan2.Size = New System.Drawing.Size(435, 31)
        Me.TXT_Scan2.TabIndex = 1690
        Me.TXT_Scan2.Text = "PLANETS LEVEL 2 SCANNED"
        Me.TXT_Scan2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Scan3
        '
        Me.TXT_Scan3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Scan3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Scan3.ForeColor = System.Drawing.Color.Black
        Me.TXT_Scan3.Location = New System.Drawing.Point(9, 975)
        Me.TXT_Scan3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Scan3.Name = "TXT_Scan3"
        Me.TXT_Scan3.Size = New System.Drawing.Size(435, 31)
        Me.TXT_Scan3.TabIndex = 1691
        Me.TXT_Scan3.Text = "PLANETS LEVEL 3 SCANNED"
        Me.TXT_Scan3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_EHighest
        '
        Me.TXT_EHighest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_EHighest.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_EHighest.ForeColor = System.Drawing.Color.Black
        Me.TXT_EHighest.Location = New System.Drawing.Point(9, 1022)
        Me.TXT_EHighest.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_EHighest.Name = "TXT_EHighest"
        Me.TXT_EHighest.Size = New System.Drawing.Size(435, 31)
        Me.TXT_EHighest.TabIndex = 1692
        Me.TXT_EHighest.Text = "HIGHEST PAYOUT"
        Me.TXT_EHighest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_TotalHyperspace
        '
        Me.TXT_TotalHyperspace.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TotalHyperspace.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TotalHyperspace.ForeColor = System.Drawing.Color.Black
        Me.TXT_TotalHyperspace.Location = New System.Drawing.Point(9, 1068)
        Me.TXT_TotalHyperspace.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_TotalHyperspace.Name = "TXT_TotalHyperspace"
        Me.TXT_TotalHyperspace.Size = New System.Drawing.Size(435, 31)
        Me.TXT_TotalHyperspace.TabIndex = 1698
        Me.TXT_TotalHyperspace.Text = "TOTAL HYPERSPACE DISTANCE"
        Me.TXT_TotalHyperspace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SystemsVisited
        '
        Me.Value_SystemsVisited.BackColor = System.Drawing.Color.Black
        Me.Value_SystemsVisited.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemsVisited.ForeColor = System.Drawing.Color.White
        Me.Value_SystemsVisited.Location = New System.Drawing.Point(444, 837)
        Me.Value_SystemsVisited.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SystemsVisited.Name = "Value_SystemsVisited"
        Me.Value_SystemsVisited.Size = New System.Drawing.Size(435, 31)
        Me.Value_SystemsVisited.TabIndex = 1693
        Me.Value_SystemsVisited.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_GreatestDistance
        '
        Me.TXT_GreatestDistance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_GreatestDistance.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_GreatestDistance.ForeColor = System.Drawing.Color.Black
        Me.TXT_GreatestDistance.Location = New System.Drawing.Point(9, 1160)
        Me.TXT_GreatestDistance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_GreatestDistance.Name = "TXT_GreatestDistance"
        Me.TXT_GreatestDistance.Size = New System.Drawing.Size(435, 31)
        Me.TXT_GreatestDistance.TabIndex = 1699
        Me.TXT_GreatestDistance.Text = "GREATEST DISTANCE FROM START"
        Me.TXT_GreatestDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_PASSBulk
        '
        Me.TXT_PASSBulk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PASSBulk.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PASSBulk.ForeColor = System.Drawing.Color.Black
        Me.TXT_PASSBulk.Location = New System.Drawing.Point(922, 1068)
        Me.TXT_PASSBulk.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_PASSBulk.Name = "TXT_PASSBulk"
        Me.TXT_PASSBulk.Size = New System.Drawing.Size(435, 31)
        Me.TXT_PASSBulk.TabIndex = 1699
        Me.TXT_PASSBulk.Text = "PASSENGER MISSIONS BULK"
        Me.TXT_PASSBulk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Passengers
        '
        Me.TXT_Passengers.BackColor = System.Drawing.Color.Black
        Me.TXT_Passengers.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Passengers.ForeColor = System.Drawing.Color.White
        Me.TXT_Passengers.Location = New System.Drawing.Point(922, 1012)
        Me.TXT_Passengers.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Passengers.Name = "TXT_Passengers"
        Me.TXT_Passengers.Size = New System.Drawing.Size(870, 45)
        Me.TXT_Passengers.TabIndex = 1700
        Me.TXT_Passengers.Text = "PASSENGERS"
        Me.TXT_Passengers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_EProfits
        '
        Me.Value_EProfits.BackColor = System.Drawing.Color.Black
        Me.Value_EProfits.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EProfits.ForeColor = System.Drawing.Color.White
        Me.Value_EProfits.Location = New System.Drawing.Point(444, 883)
        Me.Value_EProfits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_EProfits.Name = "Value_EProfits"
        Me.Value_EProfits.Size = New System.Drawing.Size(435, 31)
        Me.Value_EProfits.TabIndex = 1694
        Me.Value_EProfits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label141.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.Location = New System.Drawing.Point(922, 1052)
        Me.Label141.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(870, 3)
        Me.Label141.TabIndex = 1698
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_TimePlayed
        '
        Me.TXT_TimePlayed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TimePlayed.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TimePlayed.ForeColor = System.Drawing.Color.Black
        Me.TXT_TimePlayed.Location = New System.Drawing.Point(9, 1206)
        Me.TXT_TimePlayed.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_TimePlayed.Name = "TXT_TimePlayed"
        Me.TXT_TimePlayed.Size = New System.Drawing.Size(435, 31)
        Me.TXT_TimePlayed.TabIndex = 1700
        Me.TXT_TimePlayed.Text = "TIME PLAYED"
        Me.TXT_TimePlayed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_PASSVIP
        '
        Me.TXT_PASSVIP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PASSVIP.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PASSVIP.ForeColor = System.Drawing.Color.Black
        Me.TXT_PASSVIP.Location = New System.Drawing.Point(922, 1114)
        Me.TXT_PASSVIP.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_PASSVIP.Name = "TXT_PASSVIP"
        Me.TXT_PASSVIP.Size = New System.Drawing.Size(435, 31)
        Me.TXT_PASSVIP.TabIndex = 1701
        Me.TXT_PASSVIP.Text = "PASSENGER MISSIONS VIP"
        Me.TXT_PASSVIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Scan2
        '
        Me.Value_Scan2.BackColor = System.Drawing.Color.Black
        Me.Value_Scan2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Scan2.ForeColor = System.Drawing.Color.White
        Me.Value_Scan2.Location = New System.Drawing.Point(444, 929)
        Me.Value_Scan2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Scan2.Name = "Value_Scan2"
        Me.Value_Scan2.Size = New System.Drawing.Size(435, 31)
        Me.Value_Scan2.TabIndex = 1695
        Me.Value_Scan2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PASSComplete
        '
        Me.TXT_PASSComplete.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PASSComplete.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PASSComplete.ForeColor = System.Drawing.Color.Black
        Me.TXT_PASSComplete.Location = New System.Drawing.Point(922, 1160)
        Me.TXT_PASSComplete.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_PASSComplete.Name = "TXT_PASSComplete"
        Me.TXT_PASSComplete.Size = New System.Drawing.Size(435, 31)
        Me.TXT_PASSComplete.TabIndex = 1702
        Me.TXT_PASSComplete.Text = "PASSENGER MISSIONS DELIVERED"
        Me.TXT_PASSComplete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TotalHyperspace
        '
        Me.Value_TotalHyperspace.BackColor = System.Drawing.Color.Black
        Me.Value_TotalHyperspace.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TotalHyperspace.ForeColor = System.Drawing.Color.White
        Me.Value_TotalHyperspace.Location = New System.Drawing.Point(444, 1068)
        Me.Value_TotalHyperspace.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TotalHyperspace.Name = "Value_TotalHyperspace"
        Me.Value_TotalHyperspace.Size = New System.Drawing.Size(435, 31)
        Me.Value_TotalHyperspace.TabIndex = 1701
        Me.Value_TotalHyperspace.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PASSEjected
        '
        Me.TXT_PASSEjected.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PASSEjected.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PASSEjected.ForeColor = System.Drawing.Color.Black
        Me.TXT_PASSEjected.Location = New System.Drawing.Point(922, 1206)
        Me.TXT_PASSEjected.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_PASSEjected.Name = "TXT_PASSEjected"
        Me.TXT_PASSEjected.Size = New System.Drawing.Size(435, 31)
        Me.TXT_PASSEjected.TabIndex = 1703
        Me.TXT_PASSEjected.Text = "PASSENGER MISSIONS EJECTED"
        Me.TXT_PASSEjected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SARTraded
        '
        Me.TXT_SARTraded.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SARTraded.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SARTraded.ForeColor = System.Drawing.Color.Black
        Me.TXT_SARTraded.Location = New System.Drawing.Point(9, 2437)
        Me.TXT_SARTraded.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_SARTraded.Name = "TXT_SARTraded"
        Me.TXT_SARTraded.Size = New System.Drawing.Size(435, 31)
        Me.TXT_SARTraded.TabIndex = 1710
        Me.TXT_SARTraded.Text = "TRADED"
        Me.TXT_SARTraded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SAR
        '
        Me.TXT_SAR.BackColor = System.Drawing.Color.Black
        Me.TXT_SAR.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SAR.ForeColor = System.Drawing.Color.White
        Me.TXT_SAR.Location = New System.Drawing.Point(9, 2382)
        Me.TXT_SAR.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_SAR.Name = "TXT_SAR"
        Me.TXT_SAR.Size = New System.Drawing.Size(870, 45)
        Me.TXT_SAR.TabIndex = 1711
        Me.TXT_SAR.Text = "SEARCH AND RESCUE"
        Me.TXT_SAR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Scan3
        '
        Me.Value_Scan3.BackColor = System.Drawing.Color.Black
        Me.Value_Scan3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Scan3.ForeColor = System.Drawing.Color.White
        Me.Value_Scan3.Location = New System.Drawing.Point(444, 975)
        Me.Value_Scan3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Scan3.Name = "Value_Scan3"
        Me.Value_Scan3.Size = New System.Drawing.Size(435, 31)
        Me.Value_Scan3.TabIndex = 1696
        Me.Value_Scan3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    End Sub
End Class
