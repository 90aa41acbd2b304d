Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()

        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(394, 1)
        Me.Label95.TabIndex = 2201
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetPeriapsis
        '
        Me.Value_PlanetPeriapsis.AutoEllipsis = True
        Me.Value_PlanetPeriapsis.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetPeriapsis.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetPeriapsis.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetPeriapsis.Location = New System.Drawing.Point(616, 495)
        Me.Value_PlanetPeriapsis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetPeriapsis.Name = "Value_PlanetPeriapsis"
        Me.Value_PlanetPeriapsis.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetPeriapsis.TabIndex = 2200
        Me.Value_PlanetPeriapsis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetPeriapsis
        '
        Me.TXT_PlanetPeriapsis.AutoEllipsis = True
        Me.TXT_PlanetPeriapsis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetPeriapsis.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetPeriapsis.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetPeriapsis.Location = New System.Drawing.Point(419, 495)
        Me.TXT_PlanetPeriapsis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetPeriapsis.Name = "TXT_PlanetPeriapsis"
        Me.TXT_PlanetPeriapsis.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetPeriapsis.TabIndex = 2199
        Me.TXT_PlanetPeriapsis.Text = "PERIAPSIS"
        Me.TXT_PlanetPeriapsis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label99
        '
        Me.Label99.AutoEllipsis = True
        Me.Label99.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label99.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(419, 480)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(394, 1)
        Me.Label99.TabIndex = 2198
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetInclination
        '
        Me.Value_PlanetInclination.AutoEllipsis = True
        Me.Value_PlanetInclination.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetInclination.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetInclination.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetInclination.Location = New System.Drawing.Point(616, 460)
        Me.Value_PlanetInclination.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetInclination.Name = "Value_PlanetInclination"
        Me.Value_PlanetInclination.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetInclination.TabIndex = 2197
        Me.Value_PlanetInclination.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetInclination
        '
        Me.TXT_PlanetInclination.AutoEllipsis = True
        Me.TXT_PlanetInclination.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetInclination.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetInclination.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetInclination.Location = New System.Drawing.Point(419, 460)
        Me.TXT_PlanetInclination.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetInclination.Name = "TXT_PlanetInclination"
        Me.TXT_PlanetInclination.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetInclination.TabIndex = 2196
        Me.TXT_PlanetInclination.Text = "ORBITAL INCLINATION"
        Me.TXT_PlanetInclination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.AutoEllipsis = True
        Me.Label102.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label102.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(419, 445)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(394, 1)
        Me.Label102.TabIndex = 2195
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetEccentricity
        '
        Me.Value_PlanetEccentricity.AutoEllipsis = True
        Me.Value_PlanetEccentricity.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetEccentricity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetEccentricity.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetEccentricity.Location = New System.Drawing.Point(616, 425)
        Me.Value_PlanetEccentricity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetEccentricity.Name = "Value_PlanetEccentricity"
        Me.Value_PlanetEccentricity.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetEccentricity.TabIndex = 2194
        Me.Value_PlanetEccentricity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetEccentricity
        '
        Me.TXT_PlanetEccentricity.AutoEllipsis = True
        Me.TXT_PlanetEccentricity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetEccentricity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetEccentricity.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetEccentricity.Location = New System.Drawing.Point(419, 425)
        Me.TXT_PlanetEccentricity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetEccentricity.Name = "TXT_PlanetEccentricity"
        Me.TXT_PlanetEccentricity.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetEccentricity.TabIndex = 2193
        Me.TXT_PlanetEccentricity.Text = "ECCENTRICITY"
        Me.TXT_PlanetEccentricity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.AutoEllipsis = True
        Me.Label105.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label105.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(419, 410)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(394, 1)
        Me.Label105.TabIndex = 2192
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetAxis
        '
        Me.Value_PlanetAxis.AutoEllipsis = True
        Me.Value_PlanetAxis.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetAxis.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetAxis.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetAxis.Location = New System.Drawing.Point(616, 390)
        Me.Value_PlanetAxis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetAxis.Name = "Value_PlanetAxis"
        Me.Value_PlanetAxis.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetAxis.TabIndex = 2191
        Me.Value_PlanetAxis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetAxis
        '
        Me.TXT_PlanetAxis.AutoEllipsis = True
        Me.TXT_PlanetAxis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetAxis.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetAxis.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetAxis.Location = New System.Drawing.Point(419, 390)
        Me.TXT_PlanetAxis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetAxis.Name = "TXT_PlanetAxis"
        Me.TXT_PlanetAxis.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetAxis.TabIndex = 2190
        Me.TXT_PlanetAxis.Text = "SEMI MAJOR AXIS"
        Me.TXT_PlanetAxis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label108
        '
        Me.Label108.AutoEllipsis = True
        Me.Label108.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label108.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.Location = New System.Drawing.Point(833, 375)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(394, 1)
        Me.Label108.TabIndex = 2189
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.AutoEllipsis = True
        Me.Label109.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label109.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(419, 375)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(394, 1)
        Me.Label109.TabIndex = 2188
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label110
        '
        Me.Label110.AutoEllipsis = True
        Me.Label110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label110.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(5, 585)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(394, 1)
        Me.Label110.TabIndex = 2187
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.AutoEllipsis = True
        Me.Label111.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label111.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.Location = New System.Drawing.Point(5, 550)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(394, 1)
        Me.Label111.TabIndex = 2186
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label112
        '
        Me.Label112.AutoEllipsis = True
        Me.Label112.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label112.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(6, 515)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(394, 1)
        Me.Label112.TabIndex = 2185
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetGravity
        '
        Me.Value_PlanetGravity.AutoEllipsis = True
        Me.Value_PlanetGravity.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetGravity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetGravity.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetGravity.Location = New System.Drawing.Point(202, 495)
        Me.Value_PlanetGravity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetGravity.Name = "Value_PlanetGravity"
        Me.Value_PlanetGravity.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetGravity.TabIndex = 2184
        Me.Value_PlanetGravity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetGravity
        '
        Me.TXT_PlanetGravity.AutoEllipsis = True
        Me.TXT_PlanetGravity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetGravity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetGravity.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetGravity.Location = New System.Drawing.Point(5, 495)
        Me.TXT_PlanetGravity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetGravity.Name = "TXT_PlanetGravity"
        Me.TXT_PlanetGravity.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetGravity.TabIndex = 2183
        Me.TXT_PlanetGravity.Text = "SURFACE GRAVITY"
        Me.TXT_PlanetGravity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label116
        '
        Me.Label116.AutoEllipsis = True
        Me.Label116.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label116.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(6, 480)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(394, 1)
        Me.Label116.TabIndex = 2182
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetPressure
        '
        Me.Value_PlanetPressure.AutoEllipsis = True
        Me.Value_PlanetPressure.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetPressure.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetPressure.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetPressure.Location = New System.Drawing.Point(202, 565)
        Me.Value_PlanetPressure.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetPressure.Name = "Value_PlanetPressure"
        Me.Value_PlanetPressure.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetPressure.TabIndex = 2181
        Me.Value_PlanetPressure.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetPressure
        '
        Me.TXT_PlanetPressure.AutoEllipsis = True
        Me.TXT_PlanetPressure.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetPressure.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetPressure.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetPressure.Location = New System.Drawing.Point(5, 565)
        Me.TXT_PlanetPressure.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetPressure.Name = "TXT_PlanetPressure"
        Me.TXT_PlanetPressure.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetPressure.TabIndex = 2180
        Me.TXT_PlanetPressure.Text = "PRESSURE"
        Me.TXT_PlanetPressure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.AutoEllipsis = True
        Me.Label119.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label119.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Location = New System.Drawing.Point(5, 445)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(394, 1)
        Me.Label119.TabIndex = 2179
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetMass
        '
        Me.Value_PlanetMass.AutoEllipsis = True
        Me.Value_PlanetMass.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetMass.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetMass.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetMass.Location = New System.Drawing.Point(202, 425)
        Me.Value_PlanetMass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetMass.Name = "Value_PlanetMass"
        Me.Value_PlanetMass.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetMass.TabIndex = 2178
        Me.Value_PlanetMass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetMass
        '
        Me.TXT_PlanetMass.AutoEllipsis = True
        Me.TXT_PlanetMass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetMass.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetMass.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetMass.Location = New System.Drawing.Point(5, 425)
        Me.TXT_PlanetMass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetMass.Name = "TXT_PlanetMass"
        Me.TXT_PlanetMass.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetMass.TabIndex = 2177
        Me.TXT_PlanetMass.Text = "PLANET MASS"
        Me.TXT_PlanetMass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_PlanetSetDestination
        '
        Me.BTN_PlanetSetDestination.BackColor = System.Drawing.Color.Black
        Me.BTN_PlanetSetDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_PlanetSetDestination.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PlanetSetDestination.ForeColor = System.Drawing.Color.White
        Me.BTN_PlanetSetDestination.Location = New System.Drawing.Point(235, 260)
        Me.BTN_PlanetSetDestination.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_PlanetSetDestination.Name = "BTN_PlanetSetDestination"
        Me.BTN_PlanetSetDestination.Size = New System.Drawing.Size(222, 20)
        Me.BTN_PlanetSetDestination.TabIndex = 1682
        Me.BTN_PlanetSetDestination.Text = "SET AS DESTINATION"
        Me.BTN_PlanetSetDestination.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_PlanetImageData
        '
        Me.BTN_PlanetImageData.BackColor = System.Drawing.Color.Black
        Me.BTN_PlanetImageData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_PlanetImageData.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PlanetImageData.ForeColor = System.Drawing.Color.White
        Me.BTN_PlanetImageData.Location = New System.Drawing.Point(7, 260)
        Me.BTN_PlanetImageData.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_PlanetImageData.Name = "BTN_PlanetImageData"
        Me.BTN_PlanetImageData.Size = New System.Drawing.Size(222, 20)
        Me.BTN_PlanetImageData.TabIndex = 1682
        Me.BTN_PlanetImageData.Text = "NEW IMAGE DATA"
        Me.BTN_PlanetImageData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label124
        '
        Me.Label124.AutoEllipsis = True
        Me.Label124.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label124.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(833, 340)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(394, 2)
        Me.Label124.TabIndex = 2176
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_PlanetRotation
        '
        Me.TXT_PlanetRotation.AutoEllipsis = True
        Me.TXT_PlanetRotation.BackColor = System.Drawing.Color.Black
        Me.TXT_PlanetRotation.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_PlanetRotation.ForeColor = System.Drawing.Color.White
        Me.TXT_PlanetRotation.Location = New System.Drawing.Point(833, 308)
        Me.TXT_PlanetRotation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetRotation.Name = "TXT_PlanetRotation"
        Me.TXT_PlanetRotation.Size = New System.Drawing.Size(394, 34)
        Me.TXT_PlanetRotation.TabIndex = 2175
        Me.TXT_PlanetRotation.Text = "ROTATION CHARACTERISTICS"
        Me.TXT_PlanetRotation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label126
        '
        Me.Label126.AutoEllipsis = True
        Me.Label126.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label126.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.Black
        Me.Label126.Location = New System.Drawing.Point(419, 340)
        Me.Label126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(394, 2)
        Me.Label126.TabIndex = 2174
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_PlanetOrbital
        '
        Me.TXT_PlanetOrbital.AutoEllipsis = True
        Me.TXT_PlanetOrbital.BackColor = System.Drawing.Color.Black
        Me.TXT_PlanetOrbital.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_PlanetOrbital.ForeColor = System.Drawing.Color.White
        Me.TXT_PlanetOrbital.Location = New System.Drawing.Point(419, 308)
        Me.TXT_PlanetOrbital.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetOrbital.Name = "TXT_PlanetOrbital"
        Me.TXT_PlanetOrbital.Size = New System.Drawing.Size(394, 34)
        Me.TXT_PlanetOrbital.TabIndex = 2173
        Me.TXT_PlanetOrbital.Text = "ORBITAL CHARACTERISTICS"
        Me.TXT_PlanetOrbital.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label128
        '
        Me.Label128.AutoEllipsis = True
        Me.Label128.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label128.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Location = New System.Drawing.Point(5, 340)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(394, 2)
        Me.Label128.TabIndex = 1683
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.AutoEllipsis = True
        Me.Label129.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label129.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Location = New System.Drawing.Point(5, 375)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(394, 1)
        Me.Label129.TabIndex = 2172
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_PlanetPhysical
        '
        Me.TXT_PlanetPhysical.AutoEllipsis = True
        Me.TXT_PlanetPhysical.BackColor = System.Drawing.Color.Black
        Me.TXT_PlanetPhysical.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_PlanetPhysical.ForeColor = System.Drawing.Color.White
        Me.TXT_PlanetPhysical.Location = New System.Drawing.Point(5, 308)
        Me.TXT_PlanetPhysical.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetPhysical.Name = "TXT_PlanetPhysical"
        Me.TXT_PlanetPhysical.Size = New System.Drawing.Size(394, 34)
        Me.TXT_PlanetPhysical.TabIndex = 1682
        Me.TXT_PlanetPhysical.Text = "PHYSICAL CHARACTERISTICS"
        Me.TXT_PlanetPhysical.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetClass
        '
        Me.Value_PlanetClass.AutoEllipsis = True
        Me.Value_PlanetClass.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetClass.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetClass.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetClass.Location = New System.Drawing.Point(845, 83)
        Me.Value_PlanetClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetClass.Name = "Value_PlanetClass"
        Me.Value_PlanetClass.Size = New System.Drawing.Size(378, 20)
        Me.Value_PlanetClass.TabIndex = 2171
        Me.Value_PlanetClass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetClass
        '
        Me.TXT_PlanetClass.AutoEllipsis = True
        Me.TXT_PlanetClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetClass.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetClass.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetClass.Location = New System.Drawing.Point(467, 83)
        Me.TXT_PlanetClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetClass.Name = "TXT_PlanetClass"
        Me.TXT_PlanetClass.Size = New System.Drawing.Size(378, 20)
        Me.TXT_PlanetClass.TabIndex = 2170
        Me.TXT_PlanetClass.Text = "PLANET CLASSIFICATION"
        Me.TXT_PlanetClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label133
        '
        Me.Label133.AutoEllipsis = True
        Me.Label133.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label133.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.Location = New System.Drawing.Point(4, 410)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(394, 1)
        Me.Label133.TabIndex = 2169
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.AutoEllipsis = True
        Me.Label134.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label134.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.Location = New System.Drawing.Point(467, 173)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(756, 1)
        Me.Label134.TabIndex = 2168
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label135
        '
        Me.Label135.AutoEllipsis = True
        Me.Label135.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label135.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.Location = New System.Drawing.Point(467, 138)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(756, 1)
        Me.Label135.TabIndex = 2167
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetaryAtmosphere
        '
        Me.Value_PlanetaryAtmosphere.AutoEllipsis = True
        Me.Value_PlanetaryAtmosphere.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetaryAtmosphere.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetaryAtmosphere.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetaryAtmosphere.Location = New System.Drawing.Point(845, 153)
        Me.Value_PlanetaryAtmosphere.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetaryAtmosphere.Name = "Value_PlanetaryAtmosphere"
        Me.Value_PlanetaryAtmosphere.Size = New System.Drawing.Size(378, 20)
        Me.Value_PlanetaryAtmosphere.TabIndex = 2166
        Me.Value_PlanetaryAtmosphere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label137
        '
        Me.Label137.AutoEllipsis = True
        Me.Label137.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label137.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.Black
        Me.Label137.Location = New System.Drawing.Point(467, 103)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(756, 1)
        Me.Label137.TabIndex = 2165
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetRotationPeriod
        '
        Me.Value_PlanetRotationPeriod.AutoEllipsis = True
        Me.Value_PlanetRotationPeriod.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetRotationPeriod.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetRotationPeriod.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetRotationPeriod.Location = New System.Drawing.Point(1030, 355)
        Me.Value_PlanetRotationPeriod.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetRotationPeriod.Name = "Value_PlanetRotationPeriod"
        Me.Value_PlanetRotationPeriod.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetRotationPeriod.TabIndex = 1520
        Me.Value_PlanetRotationPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetSystem
        '
        Me.TXT_PlanetSystem.AutoEllipsis = True
        Me.TXT_PlanetSystem.BackColor = System.Drawing.Color.Black
        Me.TXT_PlanetSystem.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_PlanetSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetSystem.Location = New System.Drawing.Point(467, 44)
        Me.TXT_PlanetSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetSystem.Name = "TXT_PlanetSystem"
        Me.TXT_PlanetSystem.Size = New System.Drawing.Size(756, 26)
        Me.TXT_PlanetSystem.TabIndex = 2164
        Me.TXT_PlanetSystem.Text = "STAR SYSTEM NAME"
        Me.TXT_PlanetSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetOrbitPeriod
        '
        Me.Value_PlanetOrbitPeriod.AutoEllipsis = True
        Me.Value_PlanetOrbitPeriod.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetOrbitPeriod.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetOrbitPeriod.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetOrbitPeriod.Location = New System.Drawing.Point(616, 355)
        Me.Value_PlanetOrbitPeriod.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetOrbitPeriod.Name = "Value_PlanetOrbitPeriod"
        Me.Value_PlanetOrbitPeriod.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetOrbitPeriod.TabIndex = 1519
        Me.Value_PlanetOrbitPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_PlanetVolume
        '
        Me.Value_PlanetVolume.AutoEllipsis = True
        Me.Value_PlanetVolume.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetVolume.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetVolume.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetVolume.Location = New System.Drawing.Point(202, 390)
        Me.Value_PlanetVolume.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetVolume.Name = "Value_PlanetVolume"
        Me.Value_PlanetVolume.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetVolume.TabIndex = 1521
        Me.Value_PlanetVolume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetRotationPeriod
        '
        Me.TXT_PlanetRotationPeriod.AutoEllipsis = True
        Me.TXT_PlanetRotationPeriod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetRotationPeriod.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetRotationPeriod.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetRotationPeriod.Location = New System.Drawing.Point(833, 355)
        Me.TXT_PlanetRotationPeriod.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetRotationPeriod.Name = "TXT_PlanetRotationPeriod"
        Me.TXT_PlanetRotationPeriod.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetRotationPeriod.TabIndex = 1505
        Me.TXT_PlanetRotationPeriod.Text = "ROTATION PERIOD"
        Me.TXT_PlanetRotationPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PIC_Planet
        '
        Me.PIC_Planet.BackColor = System.Drawing.Color.Black
        Me.PIC_Planet.Location = New System.Drawing.Point(7, 4)
        Me.PIC_Planet.Name = "PIC_Planet"
        Me.PIC_Planet.Size = New System.Drawing.Size(450, 252)
        Me.PIC_Planet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Planet.TabIndex = 2163
        Me.PIC_Planet.TabStop = False
        '
        'TXT_PlanetOrbitPeriod
        '
        Me.TXT_PlanetOrbitPeriod.AutoEllipsis = True
        Me.TXT_PlanetOrbitPeriod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetOrbitPeriod.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetOrbitPeriod.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetOrbitPeriod.Location = New System.Drawing.Point(419, 355)
        Me.TXT_PlanetOrbitPeriod.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetOrbitPeriod.Name = "TXT_PlanetOrbitPeriod"
        Me.TXT_PlanetOrbitPeriod.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetOrbitPeriod.TabIndex = 1504
        Me.TXT_PlanetOrbitPeriod.Text = "ORBIT PERIOD"
        Me.TXT_PlanetOrbitPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_PlanetName
        '
        Me.TXT_PlanetName.AutoEllipsis = True
        Me.TXT_PlanetName.BackColor = System.Drawing.Color.Black
        Me.TXT_PlanetName.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_PlanetName.ForeColor = System.Drawing.Color.White
        Me.TXT_PlanetName.Location = New System.Drawing.Point(467, 5)
        Me.TXT_PlanetName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetName.Name = "TXT_PlanetName"
        Me.TXT_PlanetName.Size = New System.Drawing.Size(756, 34)
        Me.TXT_PlanetName.TabIndex = 1651
        Me.TXT_PlanetName.Text = "PLANET NAME"
        Me.TXT_PlanetName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_PlanetVolume
        '
        Me.TXT_PlanetVolume.AutoEllipsis = True
        Me.TXT_PlanetVolume.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetVolume.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetVolume.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetVolume.Location = New System.Drawing.Point(5, 390)
        Me.TXT_PlanetVolume.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetVolume.Name = "TXT_PlanetVolume"
        Me.TXT_PlanetVolume.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetVolume.TabIndex = 1506
        Me.TXT_PlanetVolume.Text = "PLANET VOLUME"
        Me.TXT_PlanetVolume.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label146
        '
        Me.Label146.AutoEllipsis = True
        Me.Label146.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label146.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.Black
        Me.Label146.Location = New System.Drawing.Point(467, 39)
        Me.Label146.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(756, 2)
        Me.Label146.TabIndex = 1652
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_PlanetaryAtmosphere
        '
        Me.TXT_PlanetaryAtmosphere.AutoEllipsis = True
        Me.TXT_PlanetaryAtmosphere.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetaryAtmosphere.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetaryAtmosphere.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetaryAtmosphere.Location = New System.Drawing.Point(467, 153)
        Me.TXT_PlanetaryAtmosphere.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetaryAtmosphere.Name = "TXT_PlanetaryAtmosphere"
        Me.TXT_PlanetaryAtmosphere.Size = New System.Drawing.Size(378, 20)
        Me.TXT_PlanetaryAtmosphere.TabIndex = 1499
        Me.TXT_PlanetaryAtmosphere.Text = "PLANET ATMOSPHERE"
        Me.TXT_PlanetaryAtmosphere.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_PlanetTemp
        '
        Me.Value_PlanetTemp.AutoEllipsis = True
        Me.Value_PlanetTemp.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetTemp.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetTemp.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetTemp.Location = New System.Drawing.Point(202, 460)
        Me.Value_PlanetTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetTemp.Name = "Value_PlanetTemp"
        Me.Value_PlanetTemp.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetTemp.TabIndex = 1515
        Me.Value_PlanetTemp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_PlanetAtmosphere
        '
        Me.Value_PlanetAtmosphere.AutoEllipsis = True
        Me.Value_PlanetAtmosphere.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetAtmosphere.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetAtmosphere.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetAtmosphere.Location = New System.Drawing.Point(202, 530)
        Me.Value_PlanetAtmosphere.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetAtmosphere.Name = "Value_PlanetAtmosphere"
        Me.Value_PlanetAtmosphere.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetAtmosphere.TabIndex = 1516
        Me.Value_PlanetAtmosphere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetAtmosphere
        '
        Me.TXT_PlanetAtmosphere.AutoEllipsis = True
        Me.TXT_PlanetAtmosphere.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetAtmosphere.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetAtmosphere.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetAtmosphere.Location = New System.Drawing.Point(5, 530)
        Me.TXT_PlanetAtmosphere.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetAtmosphere.Name = "TXT_PlanetAtmosphere"
        Me.TXT_PlanetAtmosphere.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetAtmosphere.TabIndex = 1501
        Me.TXT_PlanetAtmosphere.Text = "ATMOSPHERE"
        Me.TXT_PlanetAtmosphere.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_PlanetRadius
        '
        Me.Value_PlanetRadius.AutoEllipsis = True
        Me.Value_PlanetRadius.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetRadius.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetRadius.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetRadius.Location = New System.Drawing.Point(202, 355)
        Me.Value_PlanetRadius.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetRadius.Name = "Value_PlanetRadius"
        Me.Value_PlanetRadius.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetRadius.TabIndex = 1517
        Me.Value_PlanetRadius.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetRadius
        '
        Me.TXT_PlanetRadius.AutoEllipsis = True
        Me.TXT_PlanetRadius.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetRadius.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetRadius.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetRadius.Location = New System.Drawing.Point(5, 355)
        Me.TXT_PlanetRadius.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetRadius.Name = "TXT_PlanetRadius"
        Me.TXT_PlanetRadius.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetRadius.TabIndex = 1502
        Me.TXT_PlanetRadius.Text = "PLANET RADIUS"
        Me.TXT_PlanetRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_PlanetTemp
        '
        Me.TXT_PlanetTemp.AutoEllipsis = True
        Me.TXT_PlanetTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetTemp.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetTemp.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetTemp.Location = New System.Drawing.Point(5, 460)
        Me.TXT_PlanetTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetTemp.Name = "TXT_PlanetTemp"
        Me.TXT_PlanetTemp.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetTemp.TabIndex = 1500
        Me.TXT_PlanetTemp.Text = "SURFACE TEMPERATURE"
        Me.TXT_PlanetTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TerraformState
        '
        Me.Value_TerraformState.AutoEllipsis = True
        Me.Value_TerraformState.BackColor = System.Drawing.Color.Black
        Me.Value_TerraformState.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TerraformState.ForeColor = System.Drawing.Color.White
        Me.Value_TerraformState.Location = New System.Drawing.Point(845, 118)
        Me.Value_TerraformState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TerraformState.Name = "Value_TerraformState"
        Me.Value_TerraformState.Size = New System.Drawing.Size(378, 20)
        Me.Value_TerraformState.TabIndex = 1518
        Me.Value_TerraformState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TerraformState
        '
        Me.TXT_TerraformState.AutoEllipsis = True
        Me.TXT_TerraformState.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TerraformState.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TerraformState.ForeColor = System.Drawing.Color.Black
        Me.TXT_TerraformState.Location = New System.Drawing.Point(467, 118)
        Me.TXT_TerraformState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TerraformState.Name = "TXT_TerraformState"
        Me.TXT_TerraformState.Size = New System.Drawing.Size(378, 20)
        Me.TXT_TerraformState.TabIndex = 1503
        Me.TXT_TerraformState.Text = "TERRAFORM STATE"
        Me.TXT_TerraformState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(19, 8)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(336, 2)
        Me.Label6.TabIndex = 2165
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(19, 32)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(336, 2)
        Me.Label9.TabIndex = 2166
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOS_Value_StarName
        '
        Me.INFOS_Value_StarName.AutoEllipsis = True
        Me.INFOS_Value_StarName.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_Value_StarName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarName.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarName.Location = New System.Drawing.Point(19, 10)
        Me.INFOS_Value_StarName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarName.Name = "INFOS_Value_StarName"
        Me.INFOS_Value_StarName.Size = New System.Drawing.Size(337, 20)
        Me.INFOS_Value_StarName.TabIndex = 2167
        Me.INFOS_Value_StarName.Text = "STAR NAME"
        Me.INFOS_Value_StarName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(19, 75)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(336, 1)
        Me.Label10.TabIndex = 2226
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOS_Value_Luminosity
        '
        Me.INFOS_Value_Luminosity.AutoEllipsis = True
        Me.INFOS_Value_Luminosity.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_Luminosity.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_Luminosity.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_Luminosity.Location = New System.Drawing.Point(176, 59)
        Me.INFOS_Value_Luminosity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_Luminosity.Name = "INFOS_Value_Luminosity"
        Me.INFOS_Value_Luminosity.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_Luminosity.TabIndex = 2225
        Me.INFOS_Value_Luminosity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOS_TXT_Luminosity
        '
        Me.INFOS_TXT_Luminosity.AutoEllipsis = True
        Me.INFOS_TXT_Luminosity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_Luminosity.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_Luminosity.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_Luminosity.Location = New System.Drawing.Point(19, 59)
        Me.INFOS_TXT_Luminosity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_Luminosity.Name = "INFOS_TXT_Luminosity"
        Me.INFOS_TXT_Luminosity.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_Luminosity.TabIndex = 2224
        Me.INFOS_TXT_Luminosity.Text = "LUMINOSITY CLASS"
        Me.INFOS_TXT_Luminosity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOS_Value_StarSystem
        '
        Me.INFOS_Value_StarSystem.AutoEllipsis = True
        Me.INFOS_Value_StarSystem.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarSystem.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_Value_StarSystem.Location = New System.Drawing.Point(19, 34)
        Me.INFOS_Value_StarSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarSystem.Name = "INFOS_Value_StarSystem"
        Me.INFOS_Value_StarSystem.Size = New System.Drawing.Size(337, 20)
        Me.INFOS_Value_StarSystem.TabIndex = 2227
        Me.INFOS_Value_StarSystem.Text = "STAR SYSTEM NAME"
        Me.INFOS_Value_StarSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoEllipsis = True
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(19, 102)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(336, 1)
        Me.Label28.TabIndex = 2230
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOS_Value_AbsMagnitude
        '
        Me.INFOS_Value_AbsMagnitude.AutoEllipsis = True
        Me.INFOS_Value_AbsMagnitude.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_AbsMagnitude.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_AbsMagnitude.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_AbsMagnitude.Location = New System.Drawing.Point(176, 86)
        Me.INFOS_Value_AbsMagnitude.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_AbsMagnitude.Name = "INFOS_Value_AbsMagnitude"
        Me.INFOS_Value_AbsMagnitude.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_AbsMagnitude.TabIndex = 2229
        Me.INFOS_Value_AbsMagnitude.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOS_TXT_AbsMagitude
        '
        Me.INFOS_TXT_AbsMagitude.AutoEllipsis = True
        Me.INFOS_TXT_AbsMagitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_AbsMagitude.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_AbsMagitude.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_AbsMagitude.Location = New System.Drawing.Point(19, 86)
        Me.INFOS_TXT_AbsMagitude.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_AbsMagitude.Name = "INFOS_TXT_AbsMagitude"
        Me.INFOS_TXT_AbsMagitude.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_AbsMagitude.TabIndex = 2228
        Me.INFOS_TXT_AbsMagitude.Text = "ABSOLUTE MAGNITUDE"
        Me.INFOS_TXT_AbsMagitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoEllipsis = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(20, 156)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(336, 1)
        Me.Label36.TabIndex = 2236
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOS_Value_StarDistanceLS
        '
        Me.INFOS_Value_StarDistanceLS.AutoEllipsis = True
        Me.INFOS_Value_StarDistanceLS.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarDistanceLS.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarDistanceLS.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarDistanceLS.Location = New System.Drawing.Point(177, 140)
        Me.INFOS_Value_StarDistanceLS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarDistanceLS.Name = "INFOS_Value_StarDistanceLS"
        Me.INFOS_Value_StarDistanceLS.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarDistanceLS.TabIndex = 2235
        Me.INFOS_Value_StarDistanceLS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOS_TXT_StarDistanceLS
        '
        Me.INFOS_TXT_StarDistanceLS.AutoEllipsis = True
        Me.INFOS_TXT_StarDistanceLS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarDistanceLS.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarDistanceLS.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarDistanceLS.Location = New System.Drawing.Point(20, 140)
        Me.INFOS_TXT_StarDistanceLS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarDistanceLS.Name = "INFOS_TXT_StarDistanceLS"
        Me.INFOS_TXT_StarDistanceLS.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarDistanceLS.TabIndex = 2234
        Me.INFOS_TXT_StarDistanceLS.Text = "DISTANCE FROM ARRIVAL"
        Me.INFOS_TXT_StarDistanceLS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoEllipsis = True
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(20, 129)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(336, 1)
        Me.Label40.TabIndex = 2233
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOS_Value_StarClass
        '
        Me.INFOS_Value_StarClass.AutoEllipsis = True
        Me.INFOS_Value_StarClass.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarClass.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarClass.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarClass.Location = New System.Drawing.Point(177, 113)
        Me.INFOS_Value_StarClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarClass.Name = "INFOS_Value_StarClass"
        Me.INFOS_Value_StarClass.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarClass.TabIndex = 2232
        Me.INFOS_Value_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'INFOS_TXT_StarClass
        '
        Me.INFOS_TXT_StarClass.AutoEllipsis = True
        Me.INFOS_TXT_StarClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarClass.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarClass.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarClass.Location = New System.Drawing.Point(20, 113)
        Me.INFOS_TXT_StarClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarClass.Name = "INFOS_TXT_StarClass"
        Me.INFOS_TXT_StarClass.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarClass.TabIndex = 2231
        Me.INFOS_TXT_StarClass.Text = "STELLAR CLASSIFICATION"
        Me.INFOS_TXT_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    End Sub

End Class
