Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Cartography))
        Me.Panel_PlanetInfo.Controls.Add(Me.Label89)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetDistanceSol)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetaryAtmosphere)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetDistanceSol)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetaryAtmosphere)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label98)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label101)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetTidalLock)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetDistanceLS)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetTidalLock)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetDistanceLS)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label117)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label120)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetPeriapsis)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label122)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetPeriapsis)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label131)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label136)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetPhysical)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetInclination)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetRadius)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetInclination)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetRadius)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label145)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label147)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetEccentricity)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetVolume)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetEccentricity)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetVolume)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label152)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label153)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetAxis)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetMass)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetAxis)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetMass)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label158)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label159)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetOrbitPeriod)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetTemp)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetOrbitPeriod)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetTemp)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetOrbital)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label165)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label166)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetGravity)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label168)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetGravity)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label170)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label171)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetPressure)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetAtmosphere)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetPressure)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetAtmosphere)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label176)
        Me.Panel_PlanetInfo.Location = New System.Drawing.Point(12, 162)
        Me.Panel_PlanetInfo.Name = "Panel_PlanetInfo"
        Me.Panel_PlanetInfo.Size = New System.Drawing.Size(379, 721)
        Me.Panel_PlanetInfo.TabIndex = 2166
        '
        'INFOB_BTN_SignalData
        '
        Me.INFOB_BTN_SignalData.BackColor = System.Drawing.Color.Black
        Me.INFOB_BTN_SignalData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INFOB_BTN_SignalData.Image = My.Resources.Resources.geosignal
        Me.INFOB_BTN_SignalData.Location = New System.Drawing.Point(277, 736)
        Me.INFOB_BTN_SignalData.Name = "INFOB_BTN_SignalData"
        Me.INFOB_BTN_SignalData.Size = New System.Drawing.Size(80, 30)
        Me.INFOB_BTN_SignalData.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.INFOB_BTN_SignalData.TabIndex = 2303
        Me.INFOB_BTN_SignalData.TabStop = False
        '
        'INFOB_BTN_PlanetRings2
        '
        Me.INFOB_BTN_PlanetRings2.BackColor = System.Drawing.Color.Black
        Me.INFOB_BTN_PlanetRings2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INFOB_BTN_PlanetRings2.Image = CType(resources.GetObject("INFOB_BTN_PlanetRings2.Image"), System.Drawing.Image)
        Me.INFOB_BTN_PlanetRings2.Location = New System.Drawing.Point(191, 736)
        Me.INFOB_BTN_PlanetRings2.Name = "INFOB_BTN_PlanetRings2"
        Me.INFOB_BTN_PlanetRings2.Size = New System.Drawing.Size(80, 30)
        Me.INFOB_BTN_PlanetRings2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.INFOB_BTN_PlanetRings2.TabIndex = 2302
        Me.INFOB_BTN_PlanetRings2.TabStop = False
        '
        'INFOB_BTN_PlanetComposition2
        '
        Me.INFOB_BTN_PlanetComposition2.BackColor = System.Drawing.Color.Black
        Me.INFOB_BTN_PlanetComposition2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INFOB_BTN_PlanetComposition2.Image = CType(resources.GetObject("INFOB_BTN_PlanetComposition2.Image"), System.Drawing.Image)
        Me.INFOB_BTN_PlanetComposition2.Location = New System.Drawing.Point(105, 736)
        Me.INFOB_BTN_PlanetComposition2.Name = "INFOB_BTN_PlanetComposition2"
        Me.INFOB_BTN_PlanetComposition2.Size = New System.Drawing.Size(80, 30)
        Me.INFOB_BTN_PlanetComposition2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.INFOB_BTN_PlanetComposition2.TabIndex = 2301
        Me.INFOB_BTN_PlanetComposition2.TabStop = False
        '
        'INFOB_BTN_PlanetAtmosphere2
        '
        Me.INFOB_BTN_PlanetAtmosphere2.BackColor = System.Drawing.Color.Black
        Me.INFOB_BTN_PlanetAtmosphere2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INFOB_BTN_PlanetAtmosphere2.Image = CType(resources.GetObject("INFOB_BTN_PlanetAtmosphere2.Image"), System.Drawing.Image)
        Me.INFOB_BTN_PlanetAtmosphere2.Location = New System.Drawing.Point(19, 736)
        Me.INFOB_BTN_PlanetAtmosphere2.Name = "INFOB_BTN_PlanetAtmosphere2"
        Me.INFOB_BTN_PlanetAtmosphere2.Size = New System.Drawing.Size(80, 30)
        Me.INFOB_BTN_PlanetAtmosphere2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.INFOB_BTN_PlanetAtmosphere2.TabIndex = 2300
        Me.INFOB_BTN_PlanetAtmosphere2.TabStop = False
        '
        'INFOB_TXT_PlanetaryVolcanism
        '
        Me.INFOB_TXT_PlanetaryVolcanism.AutoEllipsis = True
        Me.INFOB_TXT_PlanetaryVolcanism.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetaryVolcanism.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetaryVolcanism.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetaryVolcanism.Location = New System.Drawing.Point(20, 140)
        Me.INFOB_TXT_PlanetaryVolcanism.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetaryVolcanism.Name = "INFOB_TXT_PlanetaryVolcanism"
        Me.INFOB_TXT_PlanetaryVolcanism.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetaryVolcanism.TabIndex = 2297
        Me.INFOB_TXT_PlanetaryVolcanism.Text = "PLANETARY VOLCANISM"
        Me.INFOB_TXT_PlanetaryVolcanism.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_Value_PlanetaryVolcanism
        '
        Me.INFOB_Value_PlanetaryVolcanism.AutoEllipsis = True
        Me.INFOB_Value_PlanetaryVolcanism.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetaryVolcanism.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetaryVolcanism.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetaryVolcanism.Location = New System.Drawing.Point(177, 140)
        Me.INFOB_Value_PlanetaryVolcanism.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetaryVolcanism.Name = "INFOB_Value_PlanetaryVolcanism"
        Me.INFOB_Value_PlanetaryVolcanism.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetaryVolcanism.TabIndex = 2298
        Me.INFOB_Value_PlanetaryVolcanism.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label178
        '
        Me.Label178.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label178.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.ForeColor = System.Drawing.Color.Black
        Me.Label178.Location = New System.Drawing.Point(20, 765)
        Me.Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(337, 2)
        Me.Label178.TabIndex = 2225
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label177
        '
        Me.Label177.AutoEllipsis = True
        Me.Label177.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label177.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.Black
        Me.Label177.Location = New System.Drawing.Point(20, 156)
        Me.Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(336, 1)
        Me.Label177.TabIndex = 2299
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_PlanetData
        '
        Me.INFOB_Value_PlanetData.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INFOB_Value_PlanetData.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetData.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetData.Location = New System.Drawing.Point(19, 769)
        Me.INFOB_Value_PlanetData.Multiline = True
        Me.INFOB_Value_PlanetData.Name = "INFOB_Value_PlanetData"
        Me.INFOB_Value_PlanetData.ReadOnly = True
        Me.INFOB_Value_PlanetData.Size = New System.Drawing.Size(337, 78)
        Me.INFOB_Value_PlanetData.TabIndex = 2222
        Me.INFOB_Value_PlanetData.TabStop = False
        '
        'Label37
        '
        Me.Label37.AutoEllipsis = True
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(22, 730)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(336, 1)
        Me.Label37.TabIndex = 2293
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_PlanetName
        '
        Me.INFOB_TXT_PlanetName.AutoEllipsis = True
        Me.INFOB_TXT_PlanetName.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetName.ForeColor = System.Drawing.Color.White
        Me.INFOB_TXT_PlanetName.Location = New System.Drawing.Point(19, 10)
        Me.INFOB_TXT_PlanetName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetName.Name = "INFOB_TXT_PlanetName"
        Me.INFOB_TXT_PlanetName.Size = New System.Drawing.Size(337, 20)
        Me.INFOB_TXT_PlanetName.TabIndex = 2167
        Me.INFOB_TXT_PlanetName.Text = "PLANET NAME"
        Me.INFOB_TXT_PlanetName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_PlanetTilt
        '
        Me.INFOB_Value_PlanetTilt.AutoEllipsis = True
        Me.INFOB_Value_PlanetTilt.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetTilt.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetTilt.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetTilt.Location = New System.Drawing.Point(179, 714)
        Me.INFOB_Value_PlanetTilt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetTilt.Name = "INFOB_Value_PlanetTilt"
        Me.INFOB_Value_PlanetTilt.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetTilt.TabIndex = 2292
        Me.INFOB_Value_PlanetTilt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label43.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(19, 8)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(336, 2)
        Me.Label43.TabIndex = 2165
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_PlanetTilt
        '
        Me.INFOB_TXT_PlanetTilt.AutoEllipsis = True
        Me.INFOB_TXT_PlanetTilt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetTilt.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetTilt.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetTilt.Location = New System.Drawing.Point(22, 714)
        Me.INFOB_TXT_PlanetTilt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetTilt.Name = "INFOB_TXT_PlanetTilt"
        Me.INFOB_TXT_PlanetTilt.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetTilt.TabIndex = 2291
        Me.INFOB_TXT_PlanetTilt.Text = "AXIAL TILT"
        Me.INFOB_TXT_PlanetTilt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_TXT_PlanetClass
        '
        Me.INFOB_TXT_PlanetClass.AutoEllipsis = True
        Me.INFOB_TXT_PlanetClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetClass.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetClass.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetClass.Location = New System.Drawing.Point(19, 59)
        Me.INFOB_TXT_PlanetClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetClass.Name = "INFOB_TXT_PlanetClass"
        Me.INFOB_TXT_PlanetClass.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetClass.TabIndex = 2224
        Me.INFOB_TXT_PlanetClass.Text = "PLANET CLASSIFICATION"
        Me.INFOB_TXT_PlanetClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.AutoEllipsis = True
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(22, 703)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(336, 1)
        Me.Label56.TabIndex = 2290
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label59.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(19, 32)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(336, 2)
        Me.Label59.TabIndex = 2166
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_PlanetRotationPeriod
        '
        Me.INFOB_Value_PlanetRotationPeriod.AutoEllipsis = True
        Me.INFOB_Value_PlanetRotationPeriod.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetRotationPeriod.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetRotationPeriod.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetRotationPeriod.Location = New System.Drawing.Point(179, 687)
        Me.INFOB_Value_PlanetRotationPeriod.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetRotationPeriod.Name = "INFOB_Value_PlanetRotationPeriod"
        Me.INFOB_Value_PlanetRotationPeriod.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetRotationPeriod.TabIndex = 2289
        Me.INFOB_Value_PlanetRotationPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOB_Value_PlanetClass
        '
        Me.INFOB_Value_PlanetClass.AutoEllipsis = True
        Me.INFOB_Value_PlanetClass.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetClass.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetClass.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetClass.Location = New System.Drawing.Point(176, 59)
        Me.INFOB_Value_PlanetClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetClass.Name = "INFOB_Value_PlanetClass"
        Me.INFOB_Value_PlanetClass.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetClass.TabIndex = 2225
        Me.INFOB_Value_PlanetClass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOB_TXT_PlanetRotationPeriod
        '
        Me.INFOB_TXT_PlanetRotationPeriod.AutoEllipsis = True
        Me.INFOB_TXT_PlanetRotationPeriod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetRotationPeriod.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetRotationPeriod.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetRotationPeriod.Location = New System.Drawing.Point(22, 687)
        Me.INFOB_TXT_PlanetRotationPeriod.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetRotationPeriod.Name = "INFOB_TXT_PlanetRotationPeriod"
        Me.INFOB_TXT_PlanetRotationPeriod.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetRotationPeriod.TabIndex = 2288
        Me.INFOB_TXT_PlanetRotationPeriod.Text = "ROTATION PERIOD"
        Me.INFOB_TXT_PlanetRotationPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.AutoEllipsis = True
        Me.Label69.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label69.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(19, 75)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(336, 1)
        Me.Label69.TabIndex = 2226
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_PlanetRotation
        '
        Me.INFOB_TXT_PlanetRotation.AutoEllipsis = True
        Me.INFOB_TXT_PlanetRotation.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetRotation.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetRotation.ForeColor = System.Drawing.Color.White
        Me.INFOB_TXT_PlanetRotation.Location = New System.Drawing.Point(22, 656)
        Me.INFOB_TXT_PlanetRotation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetRotation.Name = "INFOB_TXT_PlanetRotation"
        Me.INFOB_TXT_PlanetRotation.Size = New System.Drawing.Size(337, 20)
        Me.INFOB_TXT_PlanetRotation.TabIndex = 2287
        Me.INFOB_TXT_PlanetRotation.Text = "ROTATION CHARACTERISTICS"
        Me.INFOB_TXT_PlanetRotation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_PlanetSystem
        '
        Me.INFOB_TXT_PlanetSystem.AutoEllipsis = True
        Me.INFOB_TXT_PlanetSystem.BackColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetSystem.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetSystem.Location = New System.Drawing.Point(19, 34)
        Me.INFOB_TXT_PlanetSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetSystem.Name = "INFOB_TXT_PlanetSystem"
        Me.INFOB_TXT_PlanetSystem.Size = New System.Drawing.Size(337, 20)
        Me.INFOB_TXT_PlanetSystem.TabIndex = 2227
        Me.INFOB_TXT_PlanetSystem.Text = "STAR SYSTEM NAME"
        Me.INFOB_TXT_PlanetSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label76.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(22, 678)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(336, 1)
        Me.Label76.TabIndex = 2286
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_PlanetTerraformState
        '
        Me.INFOB_TXT_PlanetTerraformState.AutoEllipsis = True
        Me.INFOB_TXT_PlanetTerraformState.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetTerraformState.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetTerraformState.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetTerraformState.Location = New System.Drawing.Point(19, 86)
        Me.INFOB_TXT_PlanetTerraformState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetTerraformState.Name = "INFOB_TXT_PlanetTerraformState"
        Me.INFOB_TXT_PlanetTerraformState.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetTerraformState.TabIndex = 2228
        Me.INFOB_TXT_PlanetTerraformState.Text = "TERRAFORM STATE"
        Me.INFOB_TXT_PlanetTerraformState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label81.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(22, 654)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(336, 1)
        Me.Label81.TabIndex = 2285
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_PlanetTerraformState
        '
        Me.INFOB_Value_PlanetTerraformState.AutoEllipsis = True
        Me.INFOB_Value_PlanetTerraformState.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetTerraformState.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetTerraformState.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetTerraformState.Location = New System.Drawing.Point(176, 86)
        Me.INFOB_Value_PlanetTerraformState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetTerraformState.Name = "INFOB_Value_PlanetTerraformState"
        Me.INFOB_Value_PlanetTerraformState.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetTerraformState.TabIndex = 2229
        Me.INFOB_Value_PlanetTerraformState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label86
        '
        Me.Label86.AutoEllipsis = True
        Me.Label86.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label86.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(22, 639)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(336, 1)
        Me.Label86.TabIndex = 2284
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.AutoEllipsis = True
        Me.Label89.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label89.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(19, 102)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(336, 1)
        Me.Label89.TabIndex = 2230
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_PlanetDistanceSol
        '
        Me.INFOB_Value_PlanetDistanceSol.AutoEllipsis = True
        Me.INFOB_Value_PlanetDistanceSol.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetDistanceSol.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetDistanceSol.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetDistanceSol.Location = New System.Drawing.Point(179, 623)
        Me.INFOB_Value_PlanetDistanceSol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetDistanceSol.Name = "INFOB_Value_PlanetDistanceSol"
        Me.INFOB_Value_PlanetDistanceSol.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetDistanceSol.TabIndex = 2283
        Me.INFOB_Value_PlanetDistanceSol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOB_TXT_PlanetaryAtmosphere
        '
        Me.INFOB_TXT_PlanetaryAtmosphere.AutoEllipsis = True
        Me.INFOB_TXT_PlanetaryAtmosphere.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetaryAtmosphere.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetaryAtmosphere.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetaryAtmosphere.Location = New System.Drawing.Point(20, 113)
        Me.INFOB_TXT_PlanetaryAtmosphere.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetaryAtmosphere.Name = "INFOB_TXT_PlanetaryAtmosphere"
        Me.INFOB_TXT_PlanetaryAtmosphere.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetaryAtmosphere.TabIndex = 2231
        Me.INFOB_TXT_PlanetaryAtmosphere.Text = "PLANET ATMOSPHERE"
        Me.INFOB_TXT_PlanetaryAtmosphere.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_TXT_PlanetDistanceSol
        '
        Me.INFOB_TXT_PlanetDistanceSol.AutoEllipsis = True
        Me.INFOB_TXT_PlanetDistanceSol.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetDistanceSol.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetDistanceSol.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetDistanceSol.Location = New System.Drawing.Point(22, 623)
        Me.INFOB_TXT_PlanetDistanceSol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetDistanceSol.Name = "INFOB_TXT_PlanetDistanceSol"
        Me.INFOB_TXT_PlanetDistanceSol.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetDistanceSol.TabIndex = 2282
        Me.INFOB_TXT_PlanetDistanceSol.Text = "DISTANCE TO SOL"
        Me.INFOB_TXT_PlanetDistanceSol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_Value_PlanetaryAtmosphere
        '
        Me.INFOB_Value_PlanetaryAtmosphere.AutoEllipsis = True
        Me.INFOB_Value_PlanetaryAtmosphere.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetaryAtmosphere.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetaryAtmosphere.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetaryAtmosphere.Location = New System.Drawing.Point(177, 113)
        Me.INFOB_Value_PlanetaryAtmosphere.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetaryAtmosphere.Name = "INFOB_Value_PlanetaryAtmosphere"
        Me.INFOB_Value_PlanetaryAtmosphere.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetaryAtmosphere.TabIndex = 2232
        Me.INFOB_Value_PlanetaryAtmosphere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label98
        '
        Me.Label98.AutoEllipsis = True
        Me.Label98.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label98.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(22, 612)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(336, 1)
        Me.Label98.TabIndex = 2281
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.AutoEllipsis = True
        Me.Label101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label101.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(20, 129)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(336, 1)
        Me.Label101.TabIndex = 2233
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_PlanetTidalLock
        '
        Me.INFOB_Value_PlanetTidalLock.AutoEllipsis = True
        Me.INFOB_Value_PlanetTidalLock.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetTidalLock.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetTidalLock.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetTidalLock.Location = New System.Drawing.Point(179, 596)
        Me.INFOB_Value_PlanetTidalLock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetTidalLock.Name = "INFOB_Value_PlanetTidalLock"
        Me.INFOB_Value_PlanetTidalLock.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetTidalLock.TabIndex = 2280
        Me.INFOB_Value_PlanetTidalLock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOB_TXT_PlanetDistanceLS
        '
        Me.INFOB_TXT_PlanetDistanceLS.AutoEllipsis = True
        Me.INFOB_TXT_PlanetDistanceLS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetDistanceLS.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetDistanceLS.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetDistanceLS.Location = New System.Drawing.Point(20, 167)
        Me.INFOB_TXT_PlanetDistanceLS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetDistanceLS.Name = "INFOB_TXT_PlanetDistanceLS"
        Me.INFOB_TXT_PlanetDistanceLS.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetDistanceLS.TabIndex = 2234
        Me.INFOB_TXT_PlanetDistanceLS.Text = "DISTANCE FROM ARRIVAL"
        Me.INFOB_TXT_PlanetDistanceLS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_TXT_PlanetTidalLock
        '
        Me.INFOB_TXT_PlanetTidalLock.AutoEllipsis = True
        Me.INFOB_TXT_PlanetTidalLock.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetTidalLock.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetTidalLock.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetTidalLock.Location = New System.Drawing.Point(22, 596)
        Me.INFOB_TXT_PlanetTidalLock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetTidalLock.Name = "INFOB_TXT_PlanetTidalLock"
        Me.INFOB_TXT_PlanetTidalLock.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetTidalLock.TabIndex = 2279
        Me.INFOB_TXT_PlanetTidalLock.Text = "TIDALLY LOCKED"
        Me.INFOB_TXT_PlanetTidalLock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_Value_PlanetDistanceLS
        '
        Me.INFOB_Value_PlanetDistanceLS.AutoEllipsis = True
        Me.INFOB_Value_PlanetDistanceLS.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetDistanceLS.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetDistanceLS.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetDistanceLS.Location = New System.Drawing.Point(177, 167)
        Me.INFOB_Value_PlanetDistanceLS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetDistanceLS.Name = "INFOB_Value_PlanetDistanceLS"
        Me.INFOB_Value_PlanetDistanceLS.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetDistanceLS.TabIndex = 2235
        Me.INFOB_Value_PlanetDistanceLS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label117
        '
        Me.Label117.AutoEllipsis = True
        Me.Label117.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label117.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.Location = New System.Drawing.Point(22, 585)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(336, 1)
        Me.Label117.TabIndex = 2278
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label120
        '
        Me.Label120.AutoEllipsis = True
        Me.Label120.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label120.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(20, 183)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(336, 1)
        Me.Label120.TabIndex = 2236
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_PlanetPeriapsis
        '
        Me.INFOB_Value_PlanetPeriapsis.AutoEllipsis = True
        Me.INFOB_Value_PlanetPeriapsis.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetPeriapsis.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetPeriapsis.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetPeriapsis.Location = New System.Drawing.Point(179, 569)
        Me.INFOB_Value_PlanetPeriapsis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetPeriapsis.Name = "INFOB_Value_PlanetPeriapsis"
        Me.INFOB_Value_PlanetPeriapsis.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetPeriapsis.TabIndex = 2277
        Me.INFOB_Value_PlanetPeriapsis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label122.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(20, 200)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(336, 1)
        Me.Label122.TabIndex = 2237
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_PlanetPeriapsis
        '
        Me.INFOB_TXT_PlanetPeriapsis.AutoEllipsis = True
        Me.INFOB_TXT_PlanetPeriapsis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetPeriapsis.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetPeriapsis.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetPeriapsis.Location = New System.Drawing.Point(22, 569)
        Me.INFOB_TXT_PlanetPeriapsis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetPeriapsis.Name = "INFOB_TXT_PlanetPeriapsis"
        Me.INFOB_TXT_PlanetPeriapsis.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetPeriapsis.TabIndex = 2276
        Me.INFOB_TXT_PlanetPeriapsis.Text = "ARC OF PERIAPSIS"
        Me.INFOB_TXT_PlanetPeriapsis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label131.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Black
        Me.Label131.Location = New System.Drawing.Point(20, 224)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(336, 1)
        Me.Label131.TabIndex = 2238
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label136
        '
        Me.Label136.AutoEllipsis = True
        Me.Label136.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label136.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.Location = New System.Drawing.Point(22, 558)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(336, 1)
        Me.Label136.TabIndex = 2275
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_PlanetPhysical
        '
        Me.INFOB_TXT_PlanetPhysical.AutoEllipsis = True
        Me.INFOB_TXT_PlanetPhysical.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetPhysical.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetPhysical.ForeColor = System.Drawing.Color.White
        Me.INFOB_TXT_PlanetPhysical.Location = New System.Drawing.Point(20, 202)
        Me.INFOB_TXT_PlanetPhysical.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetPhysical.Name = "INFOB_TXT_PlanetPhysical"
        Me.INFOB_TXT_PlanetPhysical.Size = New System.Drawing.Size(337, 20)
        Me.INFOB_TXT_PlanetPhysical.TabIndex = 2239
        Me.INFOB_TXT_PlanetPhysical.Text = "PHYSICAL CHARACTERISTICS"
        Me.INFOB_TXT_PlanetPhysical.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_PlanetInclination
        '
        Me.INFOB_Value_PlanetInclination.AutoEllipsis = True
        Me.INFOB_Value_PlanetInclination.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetInclination.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetInclination.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetInclination.Location = New System.Drawing.Point(179, 542)
        Me.INFOB_Value_PlanetInclination.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetInclination.Name = "INFOB_Value_PlanetInclination"
        Me.INFOB_Value_PlanetInclination.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetInclination.TabIndex = 2274
        Me.INFOB_Value_PlanetInclination.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOB_TXT_PlanetRadius
        '
        Me.INFOB_TXT_PlanetRadius.AutoEllipsis = True
        Me.INFOB_TXT_PlanetRadius.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetRadius.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetRadius.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetRadius.Location = New System.Drawing.Point(20, 233)
        Me.INFOB_TXT_PlanetRadius.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetRadius.Name = "INFOB_TXT_PlanetRadius"
        Me.INFOB_TXT_PlanetRadius.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetRadius.TabIndex = 2240
        Me.INFOB_TXT_PlanetRadius.Text = "PLANET RADIUS"
        Me.INFOB_TXT_PlanetRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_TXT_PlanetInclination
        '
        Me.INFOB_TXT_PlanetInclination.AutoEllipsis = True
        Me.INFOB_TXT_PlanetInclination.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetInclination.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetInclination.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetInclination.Location = New System.Drawing.Point(22, 542)
        Me.INFOB_TXT_PlanetInclination.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetInclination.Name = "INFOB_TXT_PlanetInclination"
        Me.INFOB_TXT_PlanetInclination.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetInclination.TabIndex = 2273
        Me.INFOB_TXT_PlanetInclination.Text = "ORBITAL INCLINATION"
        Me.INFOB_TXT_PlanetInclination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_Value_PlanetRadius
        '
        Me.INFOB_Value_PlanetRadius.AutoEllipsis = True
        Me.INFOB_Value_PlanetRadius.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetRadius.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetRadius.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetRadius.Location = New System.Drawing.Point(177, 233)
        Me.INFOB_Value_PlanetRadius.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetRadius.Name = "INFOB_Value_PlanetRadius"
        Me.INFOB_Value_PlanetRadius.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetRadius.TabIndex = 2241
        Me.INFOB_Value_PlanetRadius.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label145
        '
        Me.Label145.AutoEllipsis = True
        Me.Label145.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label145.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.Black
        Me.Label145.Location = New System.Drawing.Point(22, 531)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(336, 1)
        Me.Label145.TabIndex = 2272
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label147
        '
        Me.Label147.AutoEllipsis = True
        Me.Label147.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label147.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.Location = New System.Drawing.Point(20, 249)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(336, 1)
        Me.Label147.TabIndex = 2242
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_PlanetEccentricity
        '
        Me.INFOB_Value_PlanetEccentricity.AutoEllipsis = True
        Me.INFOB_Value_PlanetEccentricity.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetEccentricity.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetEccentricity.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetEccentricity.Location = New System.Drawing.Point(179, 515)
        Me.INFOB_Value_PlanetEccentricity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetEccentricity.Name = "INFOB_Value_PlanetEccentricity"
        Me.INFOB_Value_PlanetEccentricity.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetEccentricity.TabIndex = 2271
        Me.INFOB_Value_PlanetEccentricity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOB_TXT_PlanetVolume
        '
        Me.INFOB_TXT_PlanetVolume.AutoEllipsis = True
        Me.INFOB_TXT_PlanetVolume.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetVolume.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetVolume.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetVolume.Location = New System.Drawing.Point(20, 260)
        Me.INFOB_TXT_PlanetVolume.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetVolume.Name = "INFOB_TXT_PlanetVolume"
        Me.INFOB_TXT_PlanetVolume.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetVolume.TabIndex = 2243
        Me.INFOB_TXT_PlanetVolume.Text = "PLANET VOLUME"
        Me.INFOB_TXT_PlanetVolume.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_TXT_PlanetEccentricity
        '
        Me.INFOB_TXT_PlanetEccentricity.AutoEllipsis = True
        Me.INFOB_TXT_PlanetEccentricity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetEccentricity.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetEccentricity.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetEccentricity.Location = New System.Drawing.Point(22, 515)
        Me.INFOB_TXT_PlanetEccentricity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetEccentricity.Name = "INFOB_TXT_PlanetEccentricity"
        Me.INFOB_TXT_PlanetEccentricity.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetEccentricity.TabIndex = 2270
        Me.INFOB_TXT_PlanetEccentricity.Text = "ECCENTRICITY"
        Me.INFOB_TXT_PlanetEccentricity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_Value_PlanetVolume
        '
        Me.INFOB_Value_PlanetVolume.AutoEllipsis = True
        Me.INFOB_Value_PlanetVolume.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetVolume.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetVolume.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetVolume.Location = New System.Drawing.Point(177, 260)
        Me.INFOB_Value_PlanetVolume.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetVolume.Name = "INFOB_Value_PlanetVolume"
        Me.INFOB_Value_PlanetVolume.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetVolume.TabIndex = 2244
        Me.INFOB_Value_PlanetVolume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label152
        '
        Me.Label152.AutoEllipsis = True
        Me.Label152.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label152.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.ForeColor = System.Drawing.Color.Black
        Me.Label152.Location = New System.Drawing.Point(21, 504)
        Me.Label152.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(336, 1)
        Me.Label152.TabIndex = 2269
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label153
        '
        Me.Label153.AutoEllipsis = True
        Me.Label153.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label153.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.Location = New System.Drawing.Point(20, 276)
        Me.Label153.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(336, 1)
        Me.Label153.TabIndex = 2245
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_PlanetAxis
        '
        Me.INFOB_Value_PlanetAxis.AutoEllipsis = True
        Me.INFOB_Value_PlanetAxis.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetAxis.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetAxis.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetAxis.Location = New System.Drawing.Point(178, 488)
        Me.INFOB_Value_PlanetAxis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetAxis.Name = "INFOB_Value_PlanetAxis"
        Me.INFOB_Value_PlanetAxis.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetAxis.TabIndex = 2268
        Me.INFOB_Value_PlanetAxis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOB_TXT_PlanetMass
        '
        Me.INFOB_TXT_PlanetMass.AutoEllipsis = True
        Me.INFOB_TXT_PlanetMass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetMass.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetMass.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetMass.Location = New System.Drawing.Point(21, 287)
        Me.INFOB_TXT_PlanetMass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetMass.Name = "INFOB_TXT_PlanetMass"
        Me.INFOB_TXT_PlanetMass.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetMass.TabIndex = 2246
        Me.INFOB_TXT_PlanetMass.Text = "PLANET MASS"
        Me.INFOB_TXT_PlanetMass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_TXT_PlanetAxis
        '
        Me.INFOB_TXT_PlanetAxis.AutoEllipsis = True
        Me.INFOB_TXT_PlanetAxis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_PlanetAxis.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_PlanetAxis.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_PlanetAxis.Location = New System.Drawing.Point(21, 488)
        Me.INFOB_TXT_PlanetAxis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_PlanetAxis.Name = "INFOB_TXT_PlanetAxis"
        Me.INFOB_TXT_PlanetAxis.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_PlanetAxis.TabIndex = 2267
        Me.INFOB_TXT_PlanetAxis.Text = "SEMI MAJOR AXIS"
        Me.INFOB_TXT_PlanetAxis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_Value_PlanetMass
        '
        Me.INFOB_Value_PlanetMass.AutoEllipsis = True
        Me.INFOB_Value_PlanetMass.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetMass.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetMass.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetMass.Location = New System.Drawing.Point(178, 287)
        Me.INFOB_Value_PlanetMass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetMass.Name = "INFOB_Value_PlanetMass"
        Me.INFOB_Value_PlanetMass.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetMass.TabIndex = 2247
        Me.INFOB_Value_PlanetMass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label158
        '
        Me.Label158.AutoEllipsis = True
        Me.Label158.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label158.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.Location = New System.Drawing.Point(21, 477)
        Me.Label158.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(336, 1)
        Me.Label158.TabIndex = 2266
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label159
        '
        Me.Label159.AutoEllipsis = True
        Me.Label159.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label159.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.Black
        Me.Label159.Location = New System.Drawing.Point(21, 303)
        Me.Label159.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(336, 1)
        Me.Label159.TabIndex = 2248
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_PlanetOrbitPeriod
        '
        Me.INFOB_Value_PlanetOrbitPeriod.AutoEllipsis = True
        Me.INFOB_Value_PlanetOrbitPeriod.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_PlanetOrbitPeriod.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_PlanetOrbitPeriod.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_PlanetOrbitPeriod.Location = New System.Drawing.Point(178, 461)
        Me.INFOB_Value_PlanetOrbitPeriod.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_PlanetOrbitPeriod.Name = "INFOB_Value_PlanetOrbitPeriod"
        Me.INFOB_Value_PlanetOrbitPeriod.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_PlanetOrbitPeriod.TabIndex = 2265
        Me.INFOB_Value_PlanetOrbitPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOB_TXT_PlanetTemp
        '
        Me.INFOB_TXT_PlanetTemp.AutoEllipsis = True
    End Sub

End Class
