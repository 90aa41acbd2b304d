Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.INFOB_TXT_PlanetTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetTemp.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetTemp.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetTemp.Location = New System.Drawing.Point(21, 314)
        Me.INFOB_TXT_PlanetTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetTemp.Name = "INFOB_TXT_PlanetTemp"
        Me.INFOB_TXT_PlanetTemp.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetTemp.TabIndex = 2249
        Me.INFOB_TXT_PlanetTemp.Text = "SURFACE TEMPERATURE"
        Me.INFOB_TXT_PlanetTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_TXT_PlanetOrbitPeriod
        '
        Me.INFOB_TXT_PlanetOrbitPeriod.AutoEllipsis = True
        Me.INFOB_TXT_PlanetOrbitPeriod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetOrbitPeriod.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetOrbitPeriod.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetOrbitPeriod.Location = New System.Drawing.Point(21, 461)
        Me.INFOB_TXT_PlanetOrbitPeriod.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetOrbitPeriod.Name = "INFOB_TXT_PlanetOrbitPeriod"
        Me.INFOB_TXT_PlanetOrbitPeriod.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetOrbitPeriod.TabIndex = 2264
        Me.INFOB_TXT_PlanetOrbitPeriod.Text = "ORBIT PERIOD"
        Me.INFOB_TXT_PlanetOrbitPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_Value_PlanetTemp
        '
        Me.INFOB_Value_PlanetTemp.AutoEllipsis = True
        Me.INFOB_Value_PlanetTemp.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetTemp.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetTemp.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetTemp.Location = New System.Drawing.Point(178, 314)
        Me.INFOB_Value_PlanetTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetTemp.Name = "INFOB_Value_PlanetTemp"
        Me.INFOB_Value_PlanetTemp.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetTemp.TabIndex = 2250
        Me.INFOB_Value_PlanetTemp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOB_TXT_PlanetOrbital
        '
        Me.INFOB_TXT_PlanetOrbital.AutoEllipsis = True
        Me.INFOB_TXT_PlanetOrbital.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetOrbital.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetOrbital.ForeColor = System.Drawing.Color.White
        Me.INFOB_TXT_PlanetOrbital.Location = New System.Drawing.Point(21, 430)
        Me.INFOB_TXT_PlanetOrbital.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetOrbital.Name = "INFOB_TXT_PlanetOrbital"
        Me.INFOB_TXT_PlanetOrbital.Size = New System.Drawing.Size(337, 20)
        Me.INFOB_TXT_PlanetOrbital.TabIndex = 2263
        Me.INFOB_TXT_PlanetOrbital.Text = "ORBITAL CHARACTERISTICS"
        Me.INFOB_TXT_PlanetOrbital.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label165
        '
        Me.Label165.AutoEllipsis = True
        Me.Label165.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label165.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.Color.Black
        Me.Label165.Location = New System.Drawing.Point(21, 330)
        Me.Label165.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(336, 1)
        Me.Label165.TabIndex = 2251
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label166.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Black
        Me.Label166.Location = New System.Drawing.Point(21, 452)
        Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(336, 1)
        Me.Label166.TabIndex = 2262
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_PlanetGravity
        '
        Me.INFOB_TXT_PlanetGravity.AutoEllipsis = True
        Me.INFOB_TXT_PlanetGravity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetGravity.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetGravity.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetGravity.Location = New System.Drawing.Point(21, 341)
        Me.INFOB_TXT_PlanetGravity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetGravity.Name = "INFOB_TXT_PlanetGravity"
        Me.INFOB_TXT_PlanetGravity.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetGravity.TabIndex = 2252
        Me.INFOB_TXT_PlanetGravity.Text = "SURFACE GRAVITY"
        Me.INFOB_TXT_PlanetGravity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label168
        '
        Me.Label168.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label168.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.Color.Black
        Me.Label168.Location = New System.Drawing.Point(21, 428)
        Me.Label168.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(336, 1)
        Me.Label168.TabIndex = 2261
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_PlanetGravity
        '
        Me.INFOB_Value_PlanetGravity.AutoEllipsis = True
        Me.INFOB_Value_PlanetGravity.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetGravity.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetGravity.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetGravity.Location = New System.Drawing.Point(178, 341)
        Me.INFOB_Value_PlanetGravity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetGravity.Name = "INFOB_Value_PlanetGravity"
        Me.INFOB_Value_PlanetGravity.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetGravity.TabIndex = 2253
        Me.INFOB_Value_PlanetGravity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label170
        '
        Me.Label170.AutoEllipsis = True
        Me.Label170.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label170.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.ForeColor = System.Drawing.Color.Black
        Me.Label170.Location = New System.Drawing.Point(21, 411)
        Me.Label170.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(336, 1)
        Me.Label170.TabIndex = 2260
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label171
        '
        Me.Label171.AutoEllipsis = True
        Me.Label171.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label171.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.Color.Black
        Me.Label171.Location = New System.Drawing.Point(21, 357)
        Me.Label171.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(336, 1)
        Me.Label171.TabIndex = 2254
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_PlanetPressure
        '
        Me.INFOB_Value_PlanetPressure.AutoEllipsis = True
        Me.INFOB_Value_PlanetPressure.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetPressure.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetPressure.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetPressure.Location = New System.Drawing.Point(178, 395)
        Me.INFOB_Value_PlanetPressure.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetPressure.Name = "INFOB_Value_PlanetPressure"
        Me.INFOB_Value_PlanetPressure.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetPressure.TabIndex = 2259
        Me.INFOB_Value_PlanetPressure.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOB_TXT_PlanetAtmosphere
        '
        Me.INFOB_TXT_PlanetAtmosphere.AutoEllipsis = True
        Me.INFOB_TXT_PlanetAtmosphere.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetAtmosphere.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetAtmosphere.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetAtmosphere.Location = New System.Drawing.Point(21, 368)
        Me.INFOB_TXT_PlanetAtmosphere.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetAtmosphere.Name = "INFOB_TXT_PlanetAtmosphere"
        Me.INFOB_TXT_PlanetAtmosphere.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetAtmosphere.TabIndex = 2255
        Me.INFOB_TXT_PlanetAtmosphere.Text = "ATMOSPHERE"
        Me.INFOB_TXT_PlanetAtmosphere.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_TXT_PlanetPressure
        '
        Me.INFOB_TXT_PlanetPressure.AutoEllipsis = True
        Me.INFOB_TXT_PlanetPressure.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetPressure.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetPressure.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetPressure.Location = New System.Drawing.Point(21, 395)
        Me.INFOB_TXT_PlanetPressure.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetPressure.Name = "INFOB_TXT_PlanetPressure"
        Me.INFOB_TXT_PlanetPressure.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetPressure.TabIndex = 2258
        Me.INFOB_TXT_PlanetPressure.Text = "PRESSURE"
        Me.INFOB_TXT_PlanetPressure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_Value_PlanetAtmosphere
        '
        Me.INFOB_Value_PlanetAtmosphere.AutoEllipsis = True
        Me.INFOB_Value_PlanetAtmosphere.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetAtmosphere.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetAtmosphere.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetAtmosphere.Location = New System.Drawing.Point(178, 368)
        Me.INFOB_Value_PlanetAtmosphere.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetAtmosphere.Name = "INFOB_Value_PlanetAtmosphere"
        Me.INFOB_Value_PlanetAtmosphere.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetAtmosphere.TabIndex = 2256
        Me.INFOB_Value_PlanetAtmosphere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label176
        '
        Me.Label176.AutoEllipsis = True
        Me.Label176.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label176.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.ForeColor = System.Drawing.Color.Black
        Me.Label176.Location = New System.Drawing.Point(21, 384)
        Me.Label176.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(336, 1)
        Me.Label176.TabIndex = 2257
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_BeltInfo
        '
        Me.Panel_BeltInfo.AutoScroll = True
        Me.Panel_BeltInfo.BackColor = System.Drawing.Color.Black
        Me.Panel_BeltInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS19)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS18)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS17)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS1)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS16)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS2)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS15)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS3)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS14)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS4)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS13)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS5)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS12)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS6)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS11)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS7)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS10)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS8)
        Me.Panel_BeltInfo.Controls.Add(Me.DistanceLS9)
        Me.Panel_BeltInfo.Controls.Add(Me.Value_BeltName)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName19)
        Me.Panel_BeltInfo.Controls.Add(Me.Label55)
        Me.Panel_BeltInfo.Controls.Add(Me.Label72)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName18)
        Me.Panel_BeltInfo.Controls.Add(Me.TXT_BeltSystem)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName1)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName17)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName2)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName16)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName3)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName15)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName4)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName14)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName5)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName13)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName6)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName12)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName7)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName11)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName8)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName10)
        Me.Panel_BeltInfo.Controls.Add(Me.BeltName9)
        Me.Panel_BeltInfo.Location = New System.Drawing.Point(12, 162)
        Me.Panel_BeltInfo.Name = "Panel_BeltInfo"
        Me.Panel_BeltInfo.Size = New System.Drawing.Size(379, 721)
        Me.Panel_BeltInfo.TabIndex = 2167
        '
        'Value_BeltName
        '
        Me.Value_BeltName.AutoEllipsis = True
        Me.Value_BeltName.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_BeltName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BeltName.ForeColor = System.Drawing.Color.White
        Me.Value_BeltName.Location = New System.Drawing.Point(19, 10)
        Me.Value_BeltName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_BeltName.Name = "Value_BeltName"
        Me.Value_BeltName.Size = New System.Drawing.Size(337, 20)
        Me.Value_BeltName.TabIndex = 2167
        Me.Value_BeltName.Text = "BELT NAME"
        Me.Value_BeltName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label55.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(19, 8)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(336, 2)
        Me.Label55.TabIndex = 2165
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(19, 32)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(336, 2)
        Me.Label72.TabIndex = 2166
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_BeltSystem
        '
        Me.TXT_BeltSystem.AutoEllipsis = True
        Me.TXT_BeltSystem.BackColor = System.Drawing.Color.Black
        Me.TXT_BeltSystem.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BeltSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BeltSystem.Location = New System.Drawing.Point(19, 34)
        Me.TXT_BeltSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_BeltSystem.Name = "TXT_BeltSystem"
        Me.TXT_BeltSystem.Size = New System.Drawing.Size(337, 20)
        Me.TXT_BeltSystem.TabIndex = 2227
        Me.TXT_BeltSystem.Text = "STAR SYSTEM NAME"
        Me.TXT_BeltSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Explorations
        '
        Me.BTN_Explorations.AutoEllipsis = True
        Me.BTN_Explorations.BackColor = System.Drawing.Color.Black
        Me.BTN_Explorations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Explorations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Explorations.ForeColor = System.Drawing.Color.White
        Me.BTN_Explorations.Location = New System.Drawing.Point(890, 74)
        Me.BTN_Explorations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Explorations.Name = "BTN_Explorations"
        Me.BTN_Explorations.Size = New System.Drawing.Size(240, 29)
        Me.BTN_Explorations.TabIndex = 2168
        Me.BTN_Explorations.Text = "EXPLORATIONS"
        Me.BTN_Explorations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Explore_Menu
        '
        Me.Panel_Explore_Menu.AutoScroll = True
        Me.Panel_Explore_Menu.BackColor = System.Drawing.Color.Black
        Me.Panel_Explore_Menu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Explore_Menu.Controls.Add(Me.BTN_SystemSummary)
        Me.Panel_Explore_Menu.Controls.Add(Me.BTN_ShipSummary)
        Me.Panel_Explore_Menu.Controls.Add(Me.BTN_ExplorationSummary)
        Me.Panel_Explore_Menu.Controls.Add(Me.BTN_ExplorationData)
        Me.Panel_Explore_Menu.Controls.Add(Me.Label332)
        Me.Panel_Explore_Menu.Controls.Add(Me.BTN_DeleteExploration)
        Me.Panel_Explore_Menu.Controls.Add(Me.BTN_SwitchExploration)
        Me.Panel_Explore_Menu.Controls.Add(Me.BTN_CreateExplorationEntry)
        Me.Panel_Explore_Menu.Controls.Add(Me.Label14)
        Me.Panel_Explore_Menu.Controls.Add(Me.Label32)
        Me.Panel_Explore_Menu.ForeColor = System.Drawing.Color.White
        Me.Panel_Explore_Menu.Location = New System.Drawing.Point(398, 123)
        Me.Panel_Explore_Menu.Name = "Panel_Explore_Menu"
        Me.Panel_Explore_Menu.Size = New System.Drawing.Size(1232, 143)
        Me.Panel_Explore_Menu.TabIndex = 2169
        Me.Panel_Explore_Menu.Visible = False
        '
        'BTN_SystemSummary
        '
        Me.BTN_SystemSummary.AutoEllipsis = True
        Me.BTN_SystemSummary.BackColor = System.Drawing.Color.Black
        Me.BTN_SystemSummary.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_SystemSummary.ForeColor = System.Drawing.Color.White
        Me.BTN_SystemSummary.Location = New System.Drawing.Point(923, 100)
        Me.BTN_SystemSummary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_SystemSummary.Name = "BTN_SystemSummary"
        Me.BTN_SystemSummary.Size = New System.Drawing.Size(305, 34)
        Me.BTN_SystemSummary.TabIndex = 2392
        Me.BTN_SystemSummary.Text = "SYSTEM SUMMARY"
        Me.BTN_SystemSummary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ShipSummary
        '
        Me.BTN_ShipSummary.AutoEllipsis = True
        Me.BTN_ShipSummary.BackColor = System.Drawing.Color.Black
        Me.BTN_ShipSummary.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_ShipSummary.ForeColor = System.Drawing.Color.White
        Me.BTN_ShipSummary.Location = New System.Drawing.Point(617, 100)
        Me.BTN_ShipSummary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ShipSummary.Name = "BTN_ShipSummary"
        Me.BTN_ShipSummary.Size = New System.Drawing.Size(305, 34)
        Me.BTN_ShipSummary.TabIndex = 2391
        Me.BTN_ShipSummary.Text = "SHIP SUMMARY"
        Me.BTN_ShipSummary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ExplorationSummary
        '
        Me.BTN_ExplorationSummary.AutoEllipsis = True
        Me.BTN_ExplorationSummary.BackColor = System.Drawing.Color.Black
        Me.BTN_ExplorationSummary.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_ExplorationSummary.ForeColor = System.Drawing.Color.White
        Me.BTN_ExplorationSummary.Location = New System.Drawing.Point(311, 100)
        Me.BTN_ExplorationSummary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ExplorationSummary.Name = "BTN_ExplorationSummary"
        Me.BTN_ExplorationSummary.Size = New System.Drawing.Size(305, 34)
        Me.BTN_ExplorationSummary.TabIndex = 2390
        Me.BTN_ExplorationSummary.Text = "EXPLORATION SUMMARY"
        Me.BTN_ExplorationSummary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ExplorationData
        '
        Me.BTN_ExplorationData.AutoEllipsis = True
        Me.BTN_ExplorationData.BackColor = System.Drawing.Color.Black
        Me.BTN_ExplorationData.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_ExplorationData.ForeColor = System.Drawing.Color.White
        Me.BTN_ExplorationData.Location = New System.Drawing.Point(5, 100)
        Me.BTN_ExplorationData.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ExplorationData.Name = "BTN_ExplorationData"
        Me.BTN_ExplorationData.Size = New System.Drawing.Size(305, 34)
        Me.BTN_ExplorationData.TabIndex = 2388
        Me.BTN_ExplorationData.Text = "EXPLORATION DATA"
        Me.BTN_ExplorationData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label332
        '
        Me.Label332.AutoEllipsis = True
        Me.Label332.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label332.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label332.ForeColor = System.Drawing.Color.Black
        Me.Label332.Location = New System.Drawing.Point(5, 134)
        Me.Label332.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(1223, 3)
        Me.Label332.TabIndex = 2389
        Me.Label332.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_DeleteExploration
        '
        Me.BTN_DeleteExploration.AutoEllipsis = True
        Me.BTN_DeleteExploration.BackColor = System.Drawing.Color.Black
        Me.BTN_DeleteExploration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_DeleteExploration.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DeleteExploration.ForeColor = System.Drawing.Color.White
        Me.BTN_DeleteExploration.Location = New System.Drawing.Point(248, 44)
        Me.BTN_DeleteExploration.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_DeleteExploration.Name = "BTN_DeleteExploration"
        Me.BTN_DeleteExploration.Size = New System.Drawing.Size(230, 29)
        Me.BTN_DeleteExploration.TabIndex = 2186
        Me.BTN_DeleteExploration.Text = "DELETE EXPLORATION"
        Me.BTN_DeleteExploration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SwitchExploration
        '
        Me.BTN_SwitchExploration.AutoEllipsis = True
        Me.BTN_SwitchExploration.BackColor = System.Drawing.Color.Black
        Me.BTN_SwitchExploration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SwitchExploration.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SwitchExploration.ForeColor = System.Drawing.Color.White
        Me.BTN_SwitchExploration.Location = New System.Drawing.Point(485, 44)
        Me.BTN_SwitchExploration.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_SwitchExploration.Name = "BTN_SwitchExploration"
        Me.BTN_SwitchExploration.Size = New System.Drawing.Size(230, 29)
        Me.BTN_SwitchExploration.TabIndex = 2172
        Me.BTN_SwitchExploration.Text = "ACTIVATE EXPLORATION"
        Me.BTN_SwitchExploration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_CreateExplorationEntry
        '
        Me.BTN_CreateExplorationEntry.AutoEllipsis = True
        Me.BTN_CreateExplorationEntry.BackColor = System.Drawing.Color.Black
        Me.BTN_CreateExplorationEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_CreateExplorationEntry.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CreateExplorationEntry.ForeColor = System.Drawing.Color.White
        Me.BTN_CreateExplorationEntry.Location = New System.Drawing.Point(10, 44)
        Me.BTN_CreateExplorationEntry.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_CreateExplorationEntry.Name = "BTN_CreateExplorationEntry"
        Me.BTN_CreateExplorationEntry.Size = New System.Drawing.Size(230, 29)
        Me.BTN_CreateExplorationEntry.TabIndex = 2170
        Me.BTN_CreateExplorationEntry.Text = "CREATE EXPLORATION"
        Me.BTN_CreateExplorationEntry.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(3, 32)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(1226, 3)
        Me.Label14.TabIndex = 2171
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Black
        Me.Label32.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(5, 5)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(576, 27)
        Me.Label32.TabIndex = 2170
        Me.Label32.Text = "EXPLORATION OVERVIEW"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_ExplorationSummary
        '
        Me.Panel_ExplorationSummary.BackColor = System.Drawing.Color.Black
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLGravity5)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHGravity5)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLTemp5)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHTemp5)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLRadius5)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHRadius5)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassCount5)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassName5)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassBack5)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLGravity4)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHGravity4)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLTemp4)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHTemp4)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLRadius4)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHRadius4)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassCount4)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassName4)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassBack4)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLGravity3)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHGravity3)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLTemp3)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHTemp3)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLRadius3)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHRadius3)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassCount3)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassName3)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassBack3)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLGravity2)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHGravity2)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLTemp2)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHTemp2)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLRadius2)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHRadius2)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassCount2)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassName2)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassBack2)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLGravity1)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHGravity1)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLTemp1)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHTemp1)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassLRadius1)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassHRadius1)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassCount1)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassName1)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label151)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLPlanetStats)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label144)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLPlanetValue)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLPlanetValue)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label130)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLStarValue)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLStarValue)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label39)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLPlanetTemp)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLPlanetTemp)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label1)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLPlanetMass)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLPlanetMass)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label42)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label64)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_ShipType)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_ShipType)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label80)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label84)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_ShipStats)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label93)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_ShipAvgJump)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_ShipMaxJump)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_ShipMaxJump)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_ShipName)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_ShipName)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_ShipAvgJump)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label239)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLPlanetDistance)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLPlanetDistance)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label242)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLPlanetCount)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLPlanetCount)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label245)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLStarCount)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLStarCount)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label248)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLPlanetPressure)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLPlanetPressure)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label251)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLPlanetGravity)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLPlanetGravity)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label230)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLStarMass)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLStarMass)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label233)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLStarMag)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLStarMag)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label236)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLStarTemp)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLStarTemp)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label219)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLStarAge)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLStarAge)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label222)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLPlanetRadius)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLPlanetRadius)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label225)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label226)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLStarStats)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_HLStarRadius)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_HLStarRadius)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Class_Pic5)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Class_Pic4)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Class_Pic3)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Class_Pic2)
        Me.Panel_ExplorationSummary.Controls.Add(Me.SB_Classes)
        Me.Panel_ExplorationSummary.Controls.Add(Me.ClassBack1)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Class_Pic1)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label211)
        Me.Panel_ExplorationSummary.Controls.Add(Me.BTN_PlanetClasses)
        Me.Panel_ExplorationSummary.Controls.Add(Me.BTN_StarClasses)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label106)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_TimeSpend)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_TimeSpend)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label138)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_TotalTerra)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_TotalTerra)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label143)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_EndDate)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_EndDate)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label149)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_TotalStarsPlanets)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_TotalStarsPlanets)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label154)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_NavDetailed)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_NavDetailed)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label157)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_NavBasic)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_NavBasic)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label162)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_ScanDetailed)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_ScanDetailed)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label167)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label169)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label173)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label174)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_Efficiency)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_Efficiency)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label180)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_TotalProfit)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_TotalProfit)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label183)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_TotalJumps)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_TotalJumps)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label188)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_TimeStats)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label190)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_ScanStats)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label192)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label193)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_TravelStats)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Label197)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_StartDate)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_ScanBasic)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_StartDate)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_ScanBasic)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_TotalFuel)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_TotalDistance)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_TotalDistance)
        Me.Panel_ExplorationSummary.Controls.Add(Me.Value_TotalVisitedSystems)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_TotalVisitedSystems)
        Me.Panel_ExplorationSummary.Controls.Add(Me.TXT_TotalFuel)
        Me.Panel_ExplorationSummary.ForeColor = System.Drawing.Color.White
        Me.Panel_ExplorationSummary.Location = New System.Drawing.Point(398, 267)
        Me.Panel_ExplorationSummary.Name = "Panel_ExplorationSummary"
        Me.Panel_ExplorationSummary.Size = New System.Drawing.Size(1232, 616)
        Me.Panel_ExplorationSummary.TabIndex = 2170
        Me.Panel_ExplorationSummary.Visible = False
        '
        'ClassLGravity5
        '
        Me.ClassLGravity5.AutoEllipsis = True
        Me.ClassLGravity5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLGravity5.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLGravity5.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLGravity5.Location = New System.Drawing.Point(732, 594)
        Me.ClassLGravity5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLGravity5.Name = "ClassLGravity5"
        Me.ClassLGravity5.Size = New System.Drawing.Size(60, 17)
        Me.ClassLGravity5.TabIndex = 2368
        Me.ClassLGravity5.Text = "0.000 g"
        Me.ClassLGravity5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassHGravity5
        '
        Me.ClassHGravity5.AutoEllipsis = True
        Me.ClassHGravity5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHGravity5.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHGravity5.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHGravity5.Location = New System.Drawing.Point(732, 577)
        Me.ClassHGravity5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHGravity5.Name = "ClassHGravity5"
        Me.ClassHGravity5.Size = New System.Drawing.Size(60, 17)
        Me.ClassHGravity5.TabIndex = 2367
        Me.ClassHGravity5.Text = "0.000 g"
        Me.ClassHGravity5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassLTemp5
        '
        Me.ClassLTemp5.AutoEllipsis = True
        Me.ClassLTemp5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLTemp5.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLTemp5.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLTemp5.Location = New System.Drawing.Point(478, 594)
        Me.ClassLTemp5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLTemp5.Name = "ClassLTemp5"
        Me.ClassLTemp5.Size = New System.Drawing.Size(60, 17)
        Me.ClassLTemp5.TabIndex = 2366
        Me.ClassLTemp5.Text = "0.000 K"
        Me.ClassLTemp5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassHTemp5
        '
        Me.ClassHTemp5.AutoEllipsis = True
        Me.ClassHTemp5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHTemp5.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHTemp5.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHTemp5.Location = New System.Drawing.Point(478, 577)
        Me.ClassHTemp5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHTemp5.Name = "ClassHTemp5"
        Me.ClassHTemp5.Size = New System.Drawing.Size(60, 17)
        Me.ClassHTemp5.TabIndex = 2365
        Me.ClassHTemp5.Text = "0.000 K"
        Me.ClassHTemp5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassLRadius5
        '
        Me.ClassLRadius5.AutoEllipsis = True
        Me.ClassLRadius5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLRadius5.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLRadius5.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLRadius5.Location = New System.Drawing.Point(585, 594)
        Me.ClassLRadius5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLRadius5.Name = "ClassLRadius5"
        Me.ClassLRadius5.Size = New System.Drawing.Size(100, 17)
        Me.ClassLRadius5.TabIndex = 2364
        Me.ClassLRadius5.Text = "000.000 KM"
        Me.ClassLRadius5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClassHRadius5
        '
        Me.ClassHRadius5.AutoEllipsis = True
        Me.ClassHRadius5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHRadius5.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHRadius5.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHRadius5.Location = New System.Drawing.Point(585, 577)
        Me.ClassHRadius5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHRadius5.Name = "ClassHRadius5"
        Me.ClassHRadius5.Size = New System.Drawing.Size(100, 17)
        Me.ClassHRadius5.TabIndex = 2363
        Me.ClassHRadius5.Text = "000.000 KM"
        Me.ClassHRadius5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClassCount5
        '
        Me.ClassCount5.AutoEllipsis = True
        Me.ClassCount5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassCount5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassCount5.ForeColor = System.Drawing.Color.White
        Me.ClassCount5.Location = New System.Drawing.Point(712, 557)
        Me.ClassCount5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassCount5.Name = "ClassCount5"
        Me.ClassCount5.Size = New System.Drawing.Size(80, 20)
        Me.ClassCount5.TabIndex = 2362
        Me.ClassCount5.Text = "0.000"
        Me.ClassCount5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassName5
        '
        Me.ClassName5.AutoEllipsis = True
        Me.ClassName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassName5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassName5.ForeColor = System.Drawing.Color.White
        Me.ClassName5.Location = New System.Drawing.Point(478, 557)
        Me.ClassName5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassName5.Name = "ClassName5"
        Me.ClassName5.Size = New System.Drawing.Size(232, 20)
        Me.ClassName5.TabIndex = 2361
        Me.ClassName5.Text = "STAR/PLANET CLASS"
        Me.ClassName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassBack5
        '
        Me.ClassBack5.AutoEllipsis = True
        Me.ClassBack5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassBack5.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassBack5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClassBack5.Location = New System.Drawing.Point(478, 557)
        Me.ClassBack5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassBack5.Name = "ClassBack5"
        Me.ClassBack5.Size = New System.Drawing.Size(314, 54)
        Me.ClassBack5.TabIndex = 2360
        Me.ClassBack5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassLGravity4
        '
        Me.ClassLGravity4.AutoEllipsis = True
        Me.ClassLGravity4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLGravity4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLGravity4.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLGravity4.Location = New System.Drawing.Point(732, 534)
        Me.ClassLGravity4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLGravity4.Name = "ClassLGravity4"
        Me.ClassLGravity4.Size = New System.Drawing.Size(60, 17)
        Me.ClassLGravity4.TabIndex = 2359
        Me.ClassLGravity4.Text = "0.000 g"
        Me.ClassLGravity4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassHGravity4
        '
        Me.ClassHGravity4.AutoEllipsis = True
        Me.ClassHGravity4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHGravity4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHGravity4.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHGravity4.Location = New System.Drawing.Point(732, 517)
        Me.ClassHGravity4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHGravity4.Name = "ClassHGravity4"
        Me.ClassHGravity4.Size = New System.Drawing.Size(60, 17)
        Me.ClassHGravity4.TabIndex = 2358
        Me.ClassHGravity4.Text = "0.000 g"
        Me.ClassHGravity4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassLTemp4
        '
        Me.ClassLTemp4.AutoEllipsis = True
        Me.ClassLTemp4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLTemp4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLTemp4.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLTemp4.Location = New System.Drawing.Point(478, 534)
        Me.ClassLTemp4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLTemp4.Name = "ClassLTemp4"
        Me.ClassLTemp4.Size = New System.Drawing.Size(60, 17)
        Me.ClassLTemp4.TabIndex = 2357
        Me.ClassLTemp4.Text = "0.000 K"
        Me.ClassLTemp4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassHTemp4
        '
        Me.ClassHTemp4.AutoEllipsis = True
        Me.ClassHTemp4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHTemp4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHTemp4.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHTemp4.Location = New System.Drawing.Point(478, 517)
        Me.ClassHTemp4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHTemp4.Name = "ClassHTemp4"
        Me.ClassHTemp4.Size = New System.Drawing.Size(60, 17)
        Me.ClassHTemp4.TabIndex = 2356
        Me.ClassHTemp4.Text = "0.000 K"
        Me.ClassHTemp4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassLRadius4
        '
        Me.ClassLRadius4.AutoEllipsis = True
        Me.ClassLRadius4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLRadius4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLRadius4.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLRadius4.Location = New System.Drawing.Point(585, 534)
        Me.ClassLRadius4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLRadius4.Name = "ClassLRadius4"
        Me.ClassLRadius4.Size = New System.Drawing.Size(100, 17)
        Me.ClassLRadius4.TabIndex = 2355
        Me.ClassLRadius4.Text = "000.000 KM"
        Me.ClassLRadius4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClassHRadius4
        '
        Me.ClassHRadius4.AutoEllipsis = True
        Me.ClassHRadius4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHRadius4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHRadius4.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHRadius4.Location = New System.Drawing.Point(585, 517)
        Me.ClassHRadius4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHRadius4.Name = "ClassHRadius4"
        Me.ClassHRadius4.Size = New System.Drawing.Size(100, 17)
        Me.ClassHRadius4.TabIndex = 2354
        Me.ClassHRadius4.Text = "000.000 KM"
        Me.ClassHRadius4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClassCount4
        '
        Me.ClassCount4.AutoEllipsis = True
    End Sub
End Class
