Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        '
        'Label152
        '
        Me.Label152.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.ForeColor = System.Drawing.Color.Black
        Me.Label152.Location = New System.Drawing.Point(9, 2422)
        Me.Label152.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(870, 3)
        Me.Label152.TabIndex = 1709
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PASSBulk
        '
        Me.Value_PASSBulk.BackColor = System.Drawing.Color.Black
        Me.Value_PASSBulk.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PASSBulk.ForeColor = System.Drawing.Color.White
        Me.Value_PASSBulk.Location = New System.Drawing.Point(1358, 1068)
        Me.Value_PASSBulk.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_PASSBulk.Name = "Value_PASSBulk"
        Me.Value_PASSBulk.Size = New System.Drawing.Size(435, 31)
        Me.Value_PASSBulk.TabIndex = 1704
        Me.Value_PASSBulk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SARProfit
        '
        Me.TXT_SARProfit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SARProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SARProfit.ForeColor = System.Drawing.Color.Black
        Me.TXT_SARProfit.Location = New System.Drawing.Point(9, 2485)
        Me.TXT_SARProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_SARProfit.Name = "TXT_SARProfit"
        Me.TXT_SARProfit.Size = New System.Drawing.Size(435, 31)
        Me.TXT_SARProfit.TabIndex = 1712
        Me.TXT_SARProfit.Text = "PROFIT"
        Me.TXT_SARProfit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_GreatestDistance
        '
        Me.Value_GreatestDistance.BackColor = System.Drawing.Color.Black
        Me.Value_GreatestDistance.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_GreatestDistance.ForeColor = System.Drawing.Color.White
        Me.Value_GreatestDistance.Location = New System.Drawing.Point(444, 1160)
        Me.Value_GreatestDistance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_GreatestDistance.Name = "Value_GreatestDistance"
        Me.Value_GreatestDistance.Size = New System.Drawing.Size(435, 31)
        Me.Value_GreatestDistance.TabIndex = 1702
        Me.Value_GreatestDistance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SARCount
        '
        Me.TXT_SARCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SARCount.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SARCount.ForeColor = System.Drawing.Color.Black
        Me.TXT_SARCount.Location = New System.Drawing.Point(9, 2529)
        Me.TXT_SARCount.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_SARCount.Name = "TXT_SARCount"
        Me.TXT_SARCount.Size = New System.Drawing.Size(435, 31)
        Me.TXT_SARCount.TabIndex = 1713
        Me.TXT_SARCount.Text = "COUNT"
        Me.TXT_SARCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Engineers
        '
        Me.TXT_Engineers.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Engineers.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Engineers.ForeColor = System.Drawing.Color.Black
        Me.TXT_Engineers.Location = New System.Drawing.Point(9, 1338)
        Me.TXT_Engineers.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Engineers.Name = "TXT_Engineers"
        Me.TXT_Engineers.Size = New System.Drawing.Size(435, 31)
        Me.TXT_Engineers.TabIndex = 1710
        Me.TXT_Engineers.Text = "USED ENGINEERS"
        Me.TXT_Engineers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Crafting
        '
        Me.TXT_Crafting.BackColor = System.Drawing.Color.Black
        Me.TXT_Crafting.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Crafting.ForeColor = System.Drawing.Color.White
        Me.TXT_Crafting.Location = New System.Drawing.Point(9, 1282)
        Me.TXT_Crafting.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Crafting.Name = "TXT_Crafting"
        Me.TXT_Crafting.Size = New System.Drawing.Size(870, 45)
        Me.TXT_Crafting.TabIndex = 1711
        Me.TXT_Crafting.Text = "CRAFTING"
        Me.TXT_Crafting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PASSVIP
        '
        Me.Value_PASSVIP.BackColor = System.Drawing.Color.Black
        Me.Value_PASSVIP.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PASSVIP.ForeColor = System.Drawing.Color.White
        Me.Value_PASSVIP.Location = New System.Drawing.Point(1358, 1114)
        Me.Value_PASSVIP.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_PASSVIP.Name = "Value_PASSVIP"
        Me.Value_PASSVIP.Size = New System.Drawing.Size(435, 31)
        Me.Value_PASSVIP.TabIndex = 1705
        Me.Value_PASSVIP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label161.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.Black
        Me.Label161.Location = New System.Drawing.Point(9, 1323)
        Me.Label161.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(870, 3)
        Me.Label161.TabIndex = 1709
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_EHighest
        '
        Me.Value_EHighest.BackColor = System.Drawing.Color.Black
        Me.Value_EHighest.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EHighest.ForeColor = System.Drawing.Color.White
        Me.Value_EHighest.Location = New System.Drawing.Point(444, 1022)
        Me.Value_EHighest.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_EHighest.Name = "Value_EHighest"
        Me.Value_EHighest.Size = New System.Drawing.Size(435, 31)
        Me.Value_EHighest.TabIndex = 1697
        Me.Value_EHighest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Recipes
        '
        Me.TXT_Recipes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Recipes.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Recipes.ForeColor = System.Drawing.Color.Black
        Me.TXT_Recipes.Location = New System.Drawing.Point(9, 1385)
        Me.TXT_Recipes.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Recipes.Name = "TXT_Recipes"
        Me.TXT_Recipes.Size = New System.Drawing.Size(435, 31)
        Me.TXT_Recipes.TabIndex = 1712
        Me.TXT_Recipes.Text = "RECIPES GENERATED"
        Me.TXT_Recipes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SARTraded
        '
        Me.Value_SARTraded.BackColor = System.Drawing.Color.Black
        Me.Value_SARTraded.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SARTraded.ForeColor = System.Drawing.Color.White
        Me.Value_SARTraded.Location = New System.Drawing.Point(446, 2437)
        Me.Value_SARTraded.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SARTraded.Name = "Value_SARTraded"
        Me.Value_SARTraded.Size = New System.Drawing.Size(435, 31)
        Me.Value_SARTraded.TabIndex = 1715
        Me.Value_SARTraded.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_RecipesR1
        '
        Me.TXT_RecipesR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_RecipesR1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RecipesR1.ForeColor = System.Drawing.Color.Black
        Me.TXT_RecipesR1.Location = New System.Drawing.Point(9, 1431)
        Me.TXT_RecipesR1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_RecipesR1.Name = "TXT_RecipesR1"
        Me.TXT_RecipesR1.Size = New System.Drawing.Size(435, 31)
        Me.TXT_RecipesR1.TabIndex = 1713
        Me.TXT_RecipesR1.Text = "RECIPES RANK 1 GENERATED"
        Me.TXT_RecipesR1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_PASSComplete
        '
        Me.Value_PASSComplete.BackColor = System.Drawing.Color.Black
        Me.Value_PASSComplete.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PASSComplete.ForeColor = System.Drawing.Color.White
        Me.Value_PASSComplete.Location = New System.Drawing.Point(1358, 1160)
        Me.Value_PASSComplete.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_PASSComplete.Name = "Value_PASSComplete"
        Me.Value_PASSComplete.Size = New System.Drawing.Size(435, 31)
        Me.Value_PASSComplete.TabIndex = 1706
        Me.Value_PASSComplete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_RecipesR2
        '
        Me.TXT_RecipesR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_RecipesR2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RecipesR2.ForeColor = System.Drawing.Color.Black
        Me.TXT_RecipesR2.Location = New System.Drawing.Point(9, 1477)
        Me.TXT_RecipesR2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_RecipesR2.Name = "TXT_RecipesR2"
        Me.TXT_RecipesR2.Size = New System.Drawing.Size(435, 31)
        Me.TXT_RecipesR2.TabIndex = 1714
        Me.TXT_RecipesR2.Text = "RECIPES RANK 2 GENERATED"
        Me.TXT_RecipesR2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SARProfit
        '
        Me.Value_SARProfit.BackColor = System.Drawing.Color.Black
        Me.Value_SARProfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SARProfit.ForeColor = System.Drawing.Color.White
        Me.Value_SARProfit.Location = New System.Drawing.Point(446, 2485)
        Me.Value_SARProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SARProfit.Name = "Value_SARProfit"
        Me.Value_SARProfit.Size = New System.Drawing.Size(435, 31)
        Me.Value_SARProfit.TabIndex = 1716
        Me.Value_SARProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Engineers
        '
        Me.Value_Engineers.BackColor = System.Drawing.Color.Black
        Me.Value_Engineers.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Engineers.ForeColor = System.Drawing.Color.White
        Me.Value_Engineers.Location = New System.Drawing.Point(444, 1338)
        Me.Value_Engineers.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Engineers.Name = "Value_Engineers"
        Me.Value_Engineers.Size = New System.Drawing.Size(435, 31)
        Me.Value_Engineers.TabIndex = 1715
        Me.Value_Engineers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_TimePlayed
        '
        Me.Value_TimePlayed.BackColor = System.Drawing.Color.Black
        Me.Value_TimePlayed.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TimePlayed.ForeColor = System.Drawing.Color.White
        Me.Value_TimePlayed.Location = New System.Drawing.Point(444, 1206)
        Me.Value_TimePlayed.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TimePlayed.Name = "Value_TimePlayed"
        Me.Value_TimePlayed.Size = New System.Drawing.Size(435, 31)
        Me.Value_TimePlayed.TabIndex = 1703
        Me.Value_TimePlayed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Recipes
        '
        Me.Value_Recipes.BackColor = System.Drawing.Color.Black
        Me.Value_Recipes.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Recipes.ForeColor = System.Drawing.Color.White
        Me.Value_Recipes.Location = New System.Drawing.Point(444, 1385)
        Me.Value_Recipes.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Recipes.Name = "Value_Recipes"
        Me.Value_Recipes.Size = New System.Drawing.Size(435, 31)
        Me.Value_Recipes.TabIndex = 1716
        Me.Value_Recipes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_SARCount
        '
        Me.Value_SARCount.BackColor = System.Drawing.Color.Black
        Me.Value_SARCount.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SARCount.ForeColor = System.Drawing.Color.White
        Me.Value_SARCount.Location = New System.Drawing.Point(446, 2529)
        Me.Value_SARCount.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SARCount.Name = "Value_SARCount"
        Me.Value_SARCount.Size = New System.Drawing.Size(435, 31)
        Me.Value_SARCount.TabIndex = 1717
        Me.Value_SARCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_RecipesR3
        '
        Me.TXT_RecipesR3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_RecipesR3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RecipesR3.ForeColor = System.Drawing.Color.Black
        Me.TXT_RecipesR3.Location = New System.Drawing.Point(9, 1523)
        Me.TXT_RecipesR3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_RecipesR3.Name = "TXT_RecipesR3"
        Me.TXT_RecipesR3.Size = New System.Drawing.Size(435, 31)
        Me.TXT_RecipesR3.TabIndex = 1719
        Me.TXT_RecipesR3.Text = "RECIPES RANK 3 GENERATED"
        Me.TXT_RecipesR3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_RecipesR1
        '
        Me.Value_RecipesR1.BackColor = System.Drawing.Color.Black
        Me.Value_RecipesR1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_RecipesR1.ForeColor = System.Drawing.Color.White
        Me.Value_RecipesR1.Location = New System.Drawing.Point(444, 1431)
        Me.Value_RecipesR1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_RecipesR1.Name = "Value_RecipesR1"
        Me.Value_RecipesR1.Size = New System.Drawing.Size(435, 31)
        Me.Value_RecipesR1.TabIndex = 1717
        Me.Value_RecipesR1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_RecipesR4
        '
        Me.TXT_RecipesR4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_RecipesR4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RecipesR4.ForeColor = System.Drawing.Color.Black
        Me.TXT_RecipesR4.Location = New System.Drawing.Point(9, 1569)
        Me.TXT_RecipesR4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_RecipesR4.Name = "TXT_RecipesR4"
        Me.TXT_RecipesR4.Size = New System.Drawing.Size(435, 31)
        Me.TXT_RecipesR4.TabIndex = 1720
        Me.TXT_RecipesR4.Text = "RECIPES RANK 4 GENERATED"
        Me.TXT_RecipesR4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_PASSEjected
        '
        Me.Value_PASSEjected.BackColor = System.Drawing.Color.Black
        Me.Value_PASSEjected.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PASSEjected.ForeColor = System.Drawing.Color.White
        Me.Value_PASSEjected.Location = New System.Drawing.Point(1358, 1206)
        Me.Value_PASSEjected.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_PASSEjected.Name = "Value_PASSEjected"
        Me.Value_PASSEjected.Size = New System.Drawing.Size(435, 31)
        Me.Value_PASSEjected.TabIndex = 1707
        Me.Value_PASSEjected.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_RecipesR3
        '
        Me.Value_RecipesR3.BackColor = System.Drawing.Color.Black
        Me.Value_RecipesR3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_RecipesR3.ForeColor = System.Drawing.Color.White
        Me.Value_RecipesR3.Location = New System.Drawing.Point(444, 1523)
        Me.Value_RecipesR3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_RecipesR3.Name = "Value_RecipesR3"
        Me.Value_RecipesR3.Size = New System.Drawing.Size(435, 31)
        Me.Value_RecipesR3.TabIndex = 1721
        Me.Value_RecipesR3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Hired
        '
        Me.TXT_Hired.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Hired.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Hired.ForeColor = System.Drawing.Color.Black
        Me.TXT_Hired.Location = New System.Drawing.Point(9, 2069)
        Me.TXT_Hired.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Hired.Name = "TXT_Hired"
        Me.TXT_Hired.Size = New System.Drawing.Size(435, 31)
        Me.TXT_Hired.TabIndex = 1719
        Me.TXT_Hired.Text = "CREWMAN HIRED"
        Me.TXT_Hired.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Crews
        '
        Me.TXT_Crews.BackColor = System.Drawing.Color.Black
        Me.TXT_Crews.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Crews.ForeColor = System.Drawing.Color.White
        Me.TXT_Crews.Location = New System.Drawing.Point(8, 2015)
        Me.TXT_Crews.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Crews.Name = "TXT_Crews"
        Me.TXT_Crews.Size = New System.Drawing.Size(870, 45)
        Me.TXT_Crews.TabIndex = 1720
        Me.TXT_Crews.Text = "CREW"
        Me.TXT_Crews.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_TotalTime
        '
        Me.TXT_TotalTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TotalTime.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TotalTime.ForeColor = System.Drawing.Color.Black
        Me.TXT_TotalTime.Location = New System.Drawing.Point(9, 1746)
        Me.TXT_TotalTime.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_TotalTime.Name = "TXT_TotalTime"
        Me.TXT_TotalTime.Size = New System.Drawing.Size(435, 31)
        Me.TXT_TotalTime.TabIndex = 1710
        Me.TXT_TotalTime.Text = "TOTAL TIME"
        Me.TXT_TotalTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MCrew
        '
        Me.TXT_MCrew.BackColor = System.Drawing.Color.Black
        Me.TXT_MCrew.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MCrew.ForeColor = System.Drawing.Color.White
        Me.TXT_MCrew.Location = New System.Drawing.Point(9, 1692)
        Me.TXT_MCrew.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MCrew.Name = "TXT_MCrew"
        Me.TXT_MCrew.Size = New System.Drawing.Size(870, 45)
        Me.TXT_MCrew.TabIndex = 1711
        Me.TXT_MCrew.Text = "MULTI-CREW"
        Me.TXT_MCrew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_RecipesR2
        '
        Me.Value_RecipesR2.BackColor = System.Drawing.Color.Black
        Me.Value_RecipesR2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_RecipesR2.ForeColor = System.Drawing.Color.White
        Me.Value_RecipesR2.Location = New System.Drawing.Point(444, 1477)
        Me.Value_RecipesR2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_RecipesR2.Name = "Value_RecipesR2"
        Me.Value_RecipesR2.Size = New System.Drawing.Size(435, 31)
        Me.Value_RecipesR2.TabIndex = 1718
        Me.Value_RecipesR2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label185
        '
        Me.Label185.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label185.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.ForeColor = System.Drawing.Color.Black
        Me.Label185.Location = New System.Drawing.Point(9, 1732)
        Me.Label185.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(870, 3)
        Me.Label185.TabIndex = 1709
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label174
        '
        Me.Label174.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label174.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.Color.Black
        Me.Label174.Location = New System.Drawing.Point(8, 2055)
        Me.Label174.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(870, 3)
        Me.Label174.TabIndex = 1718
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Gunner
        '
        Me.TXT_Gunner.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Gunner.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Gunner.ForeColor = System.Drawing.Color.Black
        Me.TXT_Gunner.Location = New System.Drawing.Point(9, 1792)
        Me.TXT_Gunner.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Gunner.Name = "TXT_Gunner"
        Me.TXT_Gunner.Size = New System.Drawing.Size(435, 31)
        Me.TXT_Gunner.TabIndex = 1712
        Me.TXT_Gunner.Text = "GUNNER TIME"
        Me.TXT_Gunner.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_RecipesR5
        '
        Me.TXT_RecipesR5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_RecipesR5.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RecipesR5.ForeColor = System.Drawing.Color.Black
        Me.TXT_RecipesR5.Location = New System.Drawing.Point(9, 1615)
        Me.TXT_RecipesR5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_RecipesR5.Name = "TXT_RecipesR5"
        Me.TXT_RecipesR5.Size = New System.Drawing.Size(435, 31)
        Me.TXT_RecipesR5.TabIndex = 1723
        Me.TXT_RecipesR5.Text = "RECIPES RANK 5 GENERATED"
        Me.TXT_RecipesR5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Fighter
        '
        Me.TXT_Fighter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Fighter.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Fighter.ForeColor = System.Drawing.Color.Black
        Me.TXT_Fighter.Location = New System.Drawing.Point(9, 1838)
        Me.TXT_Fighter.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Fighter.Name = "TXT_Fighter"
        Me.TXT_Fighter.Size = New System.Drawing.Size(435, 31)
        Me.TXT_Fighter.TabIndex = 1713
        Me.TXT_Fighter.Text = "FIGHTER TIME"
        Me.TXT_Fighter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Fired
        '
        Me.TXT_Fired.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Fired.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Fired.ForeColor = System.Drawing.Color.Black
        Me.TXT_Fired.Location = New System.Drawing.Point(9, 2115)
        Me.TXT_Fired.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Fired.Name = "TXT_Fired"
        Me.TXT_Fired.Size = New System.Drawing.Size(435, 31)
        Me.TXT_Fired.TabIndex = 1721
        Me.TXT_Fired.Text = "CREWMAN FIRED"
        Me.TXT_Fired.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_TotalCredits
        '
        Me.TXT_TotalCredits.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TotalCredits.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TotalCredits.ForeColor = System.Drawing.Color.Black
        Me.TXT_TotalCredits.Location = New System.Drawing.Point(9, 1885)
        Me.TXT_TotalCredits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_TotalCredits.Name = "TXT_TotalCredits"
        Me.TXT_TotalCredits.Size = New System.Drawing.Size(435, 31)
        Me.TXT_TotalCredits.TabIndex = 1714
        Me.TXT_TotalCredits.Text = "TOTAL CREDITS"
        Me.TXT_TotalCredits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_RecipesR4
        '
        Me.Value_RecipesR4.BackColor = System.Drawing.Color.Black
        Me.Value_RecipesR4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_RecipesR4.ForeColor = System.Drawing.Color.White
        Me.Value_RecipesR4.Location = New System.Drawing.Point(444, 1569)
        Me.Value_RecipesR4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_RecipesR4.Name = "Value_RecipesR4"
        Me.Value_RecipesR4.Size = New System.Drawing.Size(435, 31)
        Me.Value_RecipesR4.TabIndex = 1722
        Me.Value_RecipesR4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_TotalTime
        '
        Me.Value_TotalTime.BackColor = System.Drawing.Color.Black
        Me.Value_TotalTime.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TotalTime.ForeColor = System.Drawing.Color.White
        Me.Value_TotalTime.Location = New System.Drawing.Point(441, 1746)
        Me.Value_TotalTime.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TotalTime.Name = "Value_TotalTime"
        Me.Value_TotalTime.Size = New System.Drawing.Size(435, 31)
        Me.Value_TotalTime.TabIndex = 1715
        Me.Value_TotalTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Hired
        '
        Me.Value_Hired.BackColor = System.Drawing.Color.Black
        Me.Value_Hired.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Hired.ForeColor = System.Drawing.Color.White
        Me.Value_Hired.Location = New System.Drawing.Point(441, 2069)
        Me.Value_Hired.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Hired.Name = "Value_Hired"
        Me.Value_Hired.Size = New System.Drawing.Size(435, 31)
        Me.Value_Hired.TabIndex = 1722
        Me.Value_Hired.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Gunner
        '
        Me.Value_Gunner.BackColor = System.Drawing.Color.Black
        Me.Value_Gunner.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Gunner.ForeColor = System.Drawing.Color.White
        Me.Value_Gunner.Location = New System.Drawing.Point(441, 1792)
        Me.Value_Gunner.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Gunner.Name = "Value_Gunner"
        Me.Value_Gunner.Size = New System.Drawing.Size(435, 31)
        Me.Value_Gunner.TabIndex = 1716
        Me.Value_Gunner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_RecipesR5
        '
        Me.Value_RecipesR5.BackColor = System.Drawing.Color.Black
        Me.Value_RecipesR5.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_RecipesR5.ForeColor = System.Drawing.Color.White
        Me.Value_RecipesR5.Location = New System.Drawing.Point(444, 1615)
        Me.Value_RecipesR5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_RecipesR5.Name = "Value_RecipesR5"
        Me.Value_RecipesR5.Size = New System.Drawing.Size(435, 31)
        Me.Value_RecipesR5.TabIndex = 1724
        Me.Value_RecipesR5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Fighter
        '
        Me.Value_Fighter.BackColor = System.Drawing.Color.Black
        Me.Value_Fighter.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Fighter.ForeColor = System.Drawing.Color.White
        Me.Value_Fighter.Location = New System.Drawing.Point(441, 1838)
        Me.Value_Fighter.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Fighter.Name = "Value_Fighter"
        Me.Value_Fighter.Size = New System.Drawing.Size(435, 31)
        Me.Value_Fighter.TabIndex = 1717
        Me.Value_Fighter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TradesCompleted
        '
        Me.TXT_TradesCompleted.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TradesCompleted.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TradesCompleted.ForeColor = System.Drawing.Color.Black
        Me.TXT_TradesCompleted.Location = New System.Drawing.Point(9, 2252)
        Me.TXT_TradesCompleted.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_TradesCompleted.Name = "TXT_TradesCompleted"
        Me.TXT_TradesCompleted.Size = New System.Drawing.Size(435, 31)
        Me.TXT_TradesCompleted.TabIndex = 1726
        Me.TXT_TradesCompleted.Text = "TRADES COMPLETED"
        Me.TXT_TradesCompleted.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MatTrader
        '
        Me.TXT_MatTrader.BackColor = System.Drawing.Color.Black
        Me.TXT_MatTrader.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MatTrader.ForeColor = System.Drawing.Color.White
        Me.TXT_MatTrader.Location = New System.Drawing.Point(9, 2198)
        Me.TXT_MatTrader.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MatTrader.Name = "TXT_MatTrader"
        Me.TXT_MatTrader.Size = New System.Drawing.Size(870, 45)
        Me.TXT_MatTrader.TabIndex = 1727
        Me.TXT_MatTrader.Text = "MATERIAL TRADER"
        Me.TXT_MatTrader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Fired
        '
        Me.Value_Fired.BackColor = System.Drawing.Color.Black
        Me.Value_Fired.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Fired.ForeColor = System.Drawing.Color.White
        Me.Value_Fired.Location = New System.Drawing.Point(441, 2115)
        Me.Value_Fired.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Fired.Name = "Value_Fired"
        Me.Value_Fired.Size = New System.Drawing.Size(435, 31)
        Me.Value_Fired.TabIndex = 1723
        Me.Value_Fired.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label194
        '
        Me.Label194.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label194.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.ForeColor = System.Drawing.Color.Black
        Me.Label194.Location = New System.Drawing.Point(9, 2238)
        Me.Label194.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(870, 3)
        Me.Label194.TabIndex = 1725
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_TotalFines
        '
        Me.TXT_TotalFines.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TotalFines.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TotalFines.ForeColor = System.Drawing.Color.Black
        Me.TXT_TotalFines.Location = New System.Drawing.Point(9, 1931)
        Me.TXT_TotalFines.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_TotalFines.Name = "TXT_TotalFines"
        Me.TXT_TotalFines.Size = New System.Drawing.Size(435, 31)
        Me.TXT_TotalFines.TabIndex = 1718
        Me.TXT_TotalFines.Text = "TOTAL FINES"
        Me.TXT_TotalFines.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MatsTraded
        '
        Me.TXT_MatsTraded.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MatsTraded.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MatsTraded.ForeColor = System.Drawing.Color.Black
        Me.TXT_MatsTraded.Location = New System.Drawing.Point(9, 2298)
        Me.TXT_MatsTraded.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MatsTraded.Name = "TXT_MatsTraded"
        Me.TXT_MatsTraded.Size = New System.Drawing.Size(435, 31)
        Me.TXT_MatsTraded.TabIndex = 1728
        Me.TXT_MatsTraded.Text = "MATERIALS TRADED"
        Me.TXT_MatsTraded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TotalCredits
        '
        Me.Value_TotalCredits.BackColor = System.Drawing.Color.Black
        Me.Value_TotalCredits.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TotalCredits.ForeColor = System.Drawing.Color.White
        Me.Value_TotalCredits.Location = New System.Drawing.Point(441, 1885)
        Me.Value_TotalCredits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TotalCredits.Name = "Value_TotalCredits"
        Me.Value_TotalCredits.Size = New System.Drawing.Size(435, 31)
        Me.Value_TotalCredits.TabIndex = 1718
        Me.Value_TotalCredits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_TradesCompleted
        '
        Me.Value_TradesCompleted.BackColor = System.Drawing.Color.Black
        Me.Value_TradesCompleted.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TradesCompleted.ForeColor = System.Drawing.Color.White
        Me.Value_TradesCompleted.Location = New System.Drawing.Point(446, 2252)
        Me.Value_TradesCompleted.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TradesCompleted.Name = "Value_TradesCompleted"
        Me.Value_TradesCompleted.Size = New System.Drawing.Size(435, 31)
        Me.Value_TradesCompleted.TabIndex = 1729
        Me.Value_TradesCompleted.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_TotalFines
        '
        Me.Value_TotalFines.BackColor = System.Drawing.Color.Black
        Me.Value_TotalFines.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TotalFines.ForeColor = System.Drawing.Color.White
        Me.Value_TotalFines.Location = New System.Drawing.Point(441, 1931)
        Me.Value_TotalFines.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TotalFines.Name = "Value_TotalFines"
        Me.Value_TotalFines.Size = New System.Drawing.Size(435, 31)
        Me.Value_TotalFines.TabIndex = 1719
        Me.Value_TotalFines.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_MatsTraded
        '
        Me.Value_MatsTraded.BackColor = System.Drawing.Color.Black
        Me.Value_MatsTraded.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MatsTraded.ForeColor = System.Drawing.Color.White
        Me.Value_MatsTraded.Location = New System.Drawing.Point(446, 2298)
        Me.Value_MatsTraded.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MatsTraded.Name = "Value_MatsTraded"
        Me.Value_MatsTraded.Size = New System.Drawing.Size(435, 31)
        Me.Value_MatsTraded.TabIndex = 1730
        Me.Value_MatsTraded.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FRM_Statistics
        '
        Me.FRM_Statistics.AutoScroll = True
        Me.FRM_Statistics.BackColor = System.Drawing.Color.Black
        Me.FRM_Statistics.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Statistics.Controls.Add(Me.Label150)
        Me.FRM_Statistics.Controls.Add(Me.Label151)
        Me.FRM_Statistics.Controls.Add(Me.Label153)
        Me.FRM_Statistics.Controls.Add(Me.Label154)
        Me.FRM_Statistics.Controls.Add(Me.Label156)
        Me.FRM_Statistics.Controls.Add(Me.Label158)
        Me.FRM_Statistics.Controls.Add(Me.Label159)
        Me.FRM_Statistics.Controls.Add(Me.Value_TE_Scouts)
        Me.FRM_Statistics.Controls.Add(Me.Value_TE_LastTime)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TE_Scouts)
        Me.FRM_Statistics.Controls.Add(Me.Value_TE_LastSystem)
        Me.FRM_Statistics.Controls.Add(Me.Value_TE_LastShip)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TE_LastTime)
        Me.FRM_Statistics.Controls.Add(Me.Value_TE_Total)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TE_LastShip)
        Me.FRM_Statistics.Controls.Add(Me.Value_TE_Imprint)
        Me.FRM_Statistics.Controls.Add(Me.Value_TE_Wakes)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TE_LastSystem)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TE_Total)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TE_Imprint)
        Me.FRM_Statistics.Controls.Add(Me.Label189)
        Me.FRM_Statistics.Controls.Add(Me.TXT_ThargoidEncounters)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TE_Wakes)
        Me.FRM_Statistics.Controls.Add(Me.Label172)
        Me.FRM_Statistics.Controls.Add(Me.Label176)
        Me.FRM_Statistics.Controls.Add(Me.Label177)
        Me.FRM_Statistics.Controls.Add(Me.Label178)
        Me.FRM_Statistics.Controls.Add(Me.Label179)
        Me.FRM_Statistics.Controls.Add(Me.Label181)
        Me.FRM_Statistics.Controls.Add(Me.Label182)
        Me.FRM_Statistics.Controls.Add(Me.Label184)
        Me.FRM_Statistics.Controls.Add(Me.Label186)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_RepairsTotal)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_RepairsTotal)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_VouchersProfit)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_RefuelTotal)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_VouchersRedeemed)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_RearmTotal)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_RefuelProfit)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_OutfitProfit)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_VouchersProfit)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_OutfitSales)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_VouchersRedeemed)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_ShipyardProfit)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_RefuelProfit)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_RefuelTotal)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_RearmTotal)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_OutfitProfit)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_OutfitSales)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_ShipyardProfit)
        Me.FRM_Statistics.Controls.Add(Me.Label134)
        Me.FRM_Statistics.Controls.Add(Me.Label135)
        Me.FRM_Statistics.Controls.Add(Me.Label138)
        Me.FRM_Statistics.Controls.Add(Me.Label140)
        Me.FRM_Statistics.Controls.Add(Me.Label143)
        Me.FRM_Statistics.Controls.Add(Me.Label144)
        Me.FRM_Statistics.Controls.Add(Me.Label145)
        Me.FRM_Statistics.Controls.Add(Me.Label146)
        Me.FRM_Statistics.Controls.Add(Me.Label147)
        Me.FRM_Statistics.Controls.Add(Me.Label149)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_DistanceTravelled)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_DistanceTravelled)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_ShipyardSales)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_StolenProfit)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_Hyperjumps)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_TradeSpend)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_StolenSpend)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_TradeProfit)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_ShipyardSales)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_Import)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_Hyperjumps)
        Me.FRM_Statistics.Controls.Add(Me.Value_FC_Export)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_StolenSpend)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_StolenProfit)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_TradeSpend)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_TradeProfit)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_Import)
        Me.FRM_Statistics.Controls.Add(Me.Label171)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC)
        Me.FRM_Statistics.Controls.Add(Me.TXT_FC_Export)
        Me.FRM_Statistics.Controls.Add(Me.Label122)
        Me.FRM_Statistics.Controls.Add(Me.Label123)
        Me.FRM_Statistics.Controls.Add(Me.Label120)
        Me.FRM_Statistics.Controls.Add(Me.Label121)
        Me.FRM_Statistics.Controls.Add(Me.Label116)
        Me.FRM_Statistics.Controls.Add(Me.Label117)
        Me.FRM_Statistics.Controls.Add(Me.Label119)
        Me.FRM_Statistics.Controls.Add(Me.Label112)
        Me.FRM_Statistics.Controls.Add(Me.Label113)
        Me.FRM_Statistics.Controls.Add(Me.Label115)
        Me.FRM_Statistics.Controls.Add(Me.Label107)
        Me.FRM_Statistics.Controls.Add(Me.Label108)
        Me.FRM_Statistics.Controls.Add(Me.Label109)
        Me.FRM_Statistics.Controls.Add(Me.Label110)
        Me.FRM_Statistics.Controls.Add(Me.Label111)
        Me.FRM_Statistics.Controls.Add(Me.Label104)
        Me.FRM_Statistics.Controls.Add(Me.Label105)
        Me.FRM_Statistics.Controls.Add(Me.Label102)
        Me.FRM_Statistics.Controls.Add(Me.Label103)
        Me.FRM_Statistics.Controls.Add(Me.Label101)
        Me.FRM_Statistics.Controls.Add(Me.Label100)
        Me.FRM_Statistics.Controls.Add(Me.Label99)
        Me.FRM_Statistics.Controls.Add(Me.Label95)
        Me.FRM_Statistics.Controls.Add(Me.Label96)
        Me.FRM_Statistics.Controls.Add(Me.Label97)
        Me.FRM_Statistics.Controls.Add(Me.Label89)
        Me.FRM_Statistics.Controls.Add(Me.Label91)
        Me.FRM_Statistics.Controls.Add(Me.Label93)
        Me.FRM_Statistics.Controls.Add(Me.Label69)
        Me.FRM_Statistics.Controls.Add(Me.Label75)
        Me.FRM_Statistics.Controls.Add(Me.Label82)
        Me.FRM_Statistics.Controls.Add(Me.Label57)
        Me.FRM_Statistics.Controls.Add(Me.Label58)
        Me.FRM_Statistics.Controls.Add(Me.Label59)
        Me.FRM_Statistics.Controls.Add(Me.Label53)
        Me.FRM_Statistics.Controls.Add(Me.Label54)
        Me.FRM_Statistics.Controls.Add(Me.Label55)
        Me.FRM_Statistics.Controls.Add(Me.Label50)
        Me.FRM_Statistics.Controls.Add(Me.Label51)
        Me.FRM_Statistics.Controls.Add(Me.Label52)
        Me.FRM_Statistics.Controls.Add(Me.Label44)
        Me.FRM_Statistics.Controls.Add(Me.Label45)
        Me.FRM_Statistics.Controls.Add(Me.Label47)
        Me.FRM_Statistics.Controls.Add(Me.Label48)
        Me.FRM_Statistics.Controls.Add(Me.Label49)
        Me.FRM_Statistics.Controls.Add(Me.Label37)
        Me.FRM_Statistics.Controls.Add(Me.Label38)
        Me.FRM_Statistics.Controls.Add(Me.Label39)
        Me.FRM_Statistics.Controls.Add(Me.Label40)
        Me.FRM_Statistics.Controls.Add(Me.Label41)
        Me.FRM_Statistics.Controls.Add(Me.Label42)
        Me.FRM_Statistics.Controls.Add(Me.Label21)
        Me.FRM_Statistics.Controls.Add(Me.Label22)
        Me.FRM_Statistics.Controls.Add(Me.Label23)
        Me.FRM_Statistics.Controls.Add(Me.Label24)
        Me.FRM_Statistics.Controls.Add(Me.Label14)
        Me.FRM_Statistics.Controls.Add(Me.Label20)
        Me.FRM_Statistics.Controls.Add(Me.Label7)
        Me.FRM_Statistics.Controls.Add(Me.Label19)
        Me.FRM_Statistics.Controls.Add(Me.TXT_StatsUpdateInfo)
        Me.FRM_Statistics.Controls.Add(Me.Value_TotalJumps)
        Me.FRM_Statistics.Controls.Add(Me.Value_MatsTraded)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TotalJumps)
        Me.FRM_Statistics.Controls.Add(Me.Value_TotalFines)
        Me.FRM_Statistics.Controls.Add(Me.Value_TradesCompleted)
        Me.FRM_Statistics.Controls.Add(Me.Value_TotalCredits)
        Me.FRM_Statistics.Controls.Add(Me.TXT_MatsTraded)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TotalFines)
        Me.FRM_Statistics.Controls.Add(Me.Label194)
        Me.FRM_Statistics.Controls.Add(Me.Value_Fired)
        Me.FRM_Statistics.Controls.Add(Me.TXT_MatTrader)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TradesCompleted)
        Me.FRM_Statistics.Controls.Add(Me.Value_Fighter)
        Me.FRM_Statistics.Controls.Add(Me.Value_RecipesR5)
        Me.FRM_Statistics.Controls.Add(Me.Value_Gunner)
        Me.FRM_Statistics.Controls.Add(Me.Value_Hired)
        Me.FRM_Statistics.Controls.Add(Me.Value_TotalTime)
        Me.FRM_Statistics.Controls.Add(Me.Value_RecipesR4)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TotalCredits)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Fired)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Fighter)
        Me.FRM_Statistics.Controls.Add(Me.TXT_RecipesR5)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Gunner)
        Me.FRM_Statistics.Controls.Add(Me.Label174)
        Me.FRM_Statistics.Controls.Add(Me.Label185)
        Me.FRM_Statistics.Controls.Add(Me.Value_RecipesR2)
        Me.FRM_Statistics.Controls.Add(Me.TXT_MCrew)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TotalTime)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Crews)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Hired)
        Me.FRM_Statistics.Controls.Add(Me.Value_RecipesR3)
        Me.FRM_Statistics.Controls.Add(Me.Value_PASSEjected)
        Me.FRM_Statistics.Controls.Add(Me.TXT_RecipesR4)
        Me.FRM_Statistics.Controls.Add(Me.Value_RecipesR1)
        Me.FRM_Statistics.Controls.Add(Me.TXT_RecipesR3)
        Me.FRM_Statistics.Controls.Add(Me.Value_SARCount)
        Me.FRM_Statistics.Controls.Add(Me.Value_Recipes)
        Me.FRM_Statistics.Controls.Add(Me.Value_TimePlayed)
        Me.FRM_Statistics.Controls.Add(Me.Value_Engineers)
        Me.FRM_Statistics.Controls.Add(Me.Value_SARProfit)
        Me.FRM_Statistics.Controls.Add(Me.TXT_RecipesR2)
        Me.FRM_Statistics.Controls.Add(Me.Value_PASSComplete)
        Me.FRM_Statistics.Controls.Add(Me.TXT_RecipesR1)
        Me.FRM_Statistics.Controls.Add(Me.Value_SARTraded)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Recipes)
        Me.FRM_Statistics.Controls.Add(Me.Value_EHighest)
        Me.FRM_Statistics.Controls.Add(Me.Label161)
        Me.FRM_Statistics.Controls.Add(Me.Value_PASSVIP)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Crafting)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Engineers)
        Me.FRM_Statistics.Controls.Add(Me.TXT_SARCount)
        Me.FRM_Statistics.Controls.Add(Me.Value_GreatestDistance)
        Me.FRM_Statistics.Controls.Add(Me.TXT_SARProfit)
        Me.FRM_Statistics.Controls.Add(Me.Value_PASSBulk)
        Me.FRM_Statistics.Controls.Add(Me.Label152)
        Me.FRM_Statistics.Controls.Add(Me.Value_Scan3)
        Me.FRM_Statistics.Controls.Add(Me.TXT_SAR)
        Me.FRM_Statistics.Controls.Add(Me.TXT_SARTraded)
        Me.FRM_Statistics.Controls.Add(Me.TXT_PASSEjected)
        Me.FRM_Statistics.Controls.Add(Me.Value_TotalHyperspace)
        Me.FRM_Statistics.Controls.Add(Me.TXT_PASSComplete)
        Me.FRM_Statistics.Controls.Add(Me.Value_Scan2)
        Me.FRM_Statistics.Controls.Add(Me.TXT_PASSVIP)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TimePlayed)
        Me.FRM_Statistics.Controls.Add(Me.Label141)
        Me.FRM_Statistics.Controls.Add(Me.Value_EProfits)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Passengers)
        Me.FRM_Statistics.Controls.Add(Me.TXT_PASSBulk)
        Me.FRM_Statistics.Controls.Add(Me.TXT_GreatestDistance)
        Me.FRM_Statistics.Controls.Add(Me.Value_SystemsVisited)
        Me.FRM_Statistics.Controls.Add(Me.TXT_TotalHyperspace)
        Me.FRM_Statistics.Controls.Add(Me.TXT_EHighest)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Scan3)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Scan2)
        Me.FRM_Statistics.Controls.Add(Me.TXT_EProfits)
        Me.FRM_Statistics.Controls.Add(Me.Label125)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Explorations)
        Me.FRM_Statistics.Controls.Add(Me.TXT_SystemsVisited)
        Me.FRM_Statistics.Controls.Add(Me.Value_Materials)
        Me.FRM_Statistics.Controls.Add(Me.Value_MineQTY)
        Me.FRM_Statistics.Controls.Add(Me.Value_MineProfit)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Materials)
        Me.FRM_Statistics.Controls.Add(Me.TXT_MineQTY)
        Me.FRM_Statistics.Controls.Add(Me.Label114)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Mining)
        Me.FRM_Statistics.Controls.Add(Me.TXT_MineProfit)
        Me.FRM_Statistics.Controls.Add(Me.Value_MHighest)
        Me.FRM_Statistics.Controls.Add(Me.Value_MAverage)
        Me.FRM_Statistics.Controls.Add(Me.Value_ResTransported)
        Me.FRM_Statistics.Controls.Add(Me.Value_MProfits)
        Me.FRM_Statistics.Controls.Add(Me.Value_MTrades)
        Me.FRM_Statistics.Controls.Add(Me.TXT_MHighest)
        Me.FRM_Statistics.Controls.Add(Me.TXT_MAverage)
        Me.FRM_Statistics.Controls.Add(Me.TXT_ResTransported)
        Me.FRM_Statistics.Controls.Add(Me.TXT_MProfits)
        Me.FRM_Statistics.Controls.Add(Me.Label98)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Trading)
        Me.FRM_Statistics.Controls.Add(Me.TXT_MTrades)
        Me.FRM_Statistics.Controls.Add(Me.Value_BMHighest)
        Me.FRM_Statistics.Controls.Add(Me.Value_BMAverage)
        Me.FRM_Statistics.Controls.Add(Me.Value_ResSmuggled)
        Me.FRM_Statistics.Controls.Add(Me.Value_BMProfits)
        Me.FRM_Statistics.Controls.Add(Me.Value_BMTrades)
        Me.FRM_Statistics.Controls.Add(Me.TXT_BMHighest)
        Me.FRM_Statistics.Controls.Add(Me.TXT_BMAverage)
        Me.FRM_Statistics.Controls.Add(Me.TXT_ResSmuggled)
        Me.FRM_Statistics.Controls.Add(Me.TXT_BMProfits)
        Me.FRM_Statistics.Controls.Add(Me.Label56)
        Me.FRM_Statistics.Controls.Add(Me.TXT_Smuggle)
        Me.FRM_Statistics.Controls.Add(Me.TXT_BMTrades)
    End Sub

End Class
