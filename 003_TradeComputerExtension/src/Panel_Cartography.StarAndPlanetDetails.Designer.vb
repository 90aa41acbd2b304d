Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Panel_Cartography))
        Me.TXT_StarTilt.Size = New System.Drawing.Size(197, 20)
        Me.TXT_StarTilt.TabIndex = 2202
        Me.TXT_StarTilt.Text = "AXIAL TILT"
        Me.TXT_StarTilt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.AutoEllipsis = True
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label60.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(419, 515)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(394, 1)
        Me.Label60.TabIndex = 2201
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarPeriapsis
        '
        Me.Value_StarPeriapsis.AutoEllipsis = True
        Me.Value_StarPeriapsis.BackColor = System.Drawing.Color.Black
        Me.Value_StarPeriapsis.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarPeriapsis.ForeColor = System.Drawing.Color.White
        Me.Value_StarPeriapsis.Location = New System.Drawing.Point(616, 495)
        Me.Value_StarPeriapsis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_StarPeriapsis.Name = "Value_StarPeriapsis"
        Me.Value_StarPeriapsis.Size = New System.Drawing.Size(197, 20)
        Me.Value_StarPeriapsis.TabIndex = 2200
        Me.Value_StarPeriapsis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_StarPeriapsis
        '
        Me.TXT_StarPeriapsis.AutoEllipsis = True
        Me.TXT_StarPeriapsis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarPeriapsis.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarPeriapsis.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarPeriapsis.Location = New System.Drawing.Point(419, 495)
        Me.TXT_StarPeriapsis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarPeriapsis.Name = "TXT_StarPeriapsis"
        Me.TXT_StarPeriapsis.Size = New System.Drawing.Size(197, 20)
        Me.TXT_StarPeriapsis.TabIndex = 2199
        Me.TXT_StarPeriapsis.Text = "ARC OF PERIAPSIS"
        Me.TXT_StarPeriapsis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.AutoEllipsis = True
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label57.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(419, 480)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(394, 1)
        Me.Label57.TabIndex = 2198
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarInclination
        '
        Me.Value_StarInclination.AutoEllipsis = True
        Me.Value_StarInclination.BackColor = System.Drawing.Color.Black
        Me.Value_StarInclination.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarInclination.ForeColor = System.Drawing.Color.White
        Me.Value_StarInclination.Location = New System.Drawing.Point(616, 460)
        Me.Value_StarInclination.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_StarInclination.Name = "Value_StarInclination"
        Me.Value_StarInclination.Size = New System.Drawing.Size(197, 20)
        Me.Value_StarInclination.TabIndex = 2197
        Me.Value_StarInclination.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_StarInclination
        '
        Me.TXT_StarInclination.AutoEllipsis = True
        Me.TXT_StarInclination.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarInclination.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarInclination.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarInclination.Location = New System.Drawing.Point(419, 460)
        Me.TXT_StarInclination.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarInclination.Name = "TXT_StarInclination"
        Me.TXT_StarInclination.Size = New System.Drawing.Size(197, 20)
        Me.TXT_StarInclination.TabIndex = 2196
        Me.TXT_StarInclination.Text = "ORBITAL INCLINATION"
        Me.TXT_StarInclination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.AutoEllipsis = True
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label54.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(419, 445)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(394, 1)
        Me.Label54.TabIndex = 2195
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarEccentricity
        '
        Me.Value_StarEccentricity.AutoEllipsis = True
        Me.Value_StarEccentricity.BackColor = System.Drawing.Color.Black
        Me.Value_StarEccentricity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarEccentricity.ForeColor = System.Drawing.Color.White
        Me.Value_StarEccentricity.Location = New System.Drawing.Point(616, 425)
        Me.Value_StarEccentricity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_StarEccentricity.Name = "Value_StarEccentricity"
        Me.Value_StarEccentricity.Size = New System.Drawing.Size(197, 20)
        Me.Value_StarEccentricity.TabIndex = 2194
        Me.Value_StarEccentricity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_StarEccentricity
        '
        Me.TXT_StarEccentricity.AutoEllipsis = True
        Me.TXT_StarEccentricity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarEccentricity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarEccentricity.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarEccentricity.Location = New System.Drawing.Point(419, 425)
        Me.TXT_StarEccentricity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarEccentricity.Name = "TXT_StarEccentricity"
        Me.TXT_StarEccentricity.Size = New System.Drawing.Size(197, 20)
        Me.TXT_StarEccentricity.TabIndex = 2193
        Me.TXT_StarEccentricity.Text = "ECCENTRICITY"
        Me.TXT_StarEccentricity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.AutoEllipsis = True
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label51.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(419, 410)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(394, 1)
        Me.Label51.TabIndex = 2192
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarAxis
        '
        Me.Value_StarAxis.AutoEllipsis = True
        Me.Value_StarAxis.BackColor = System.Drawing.Color.Black
        Me.Value_StarAxis.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarAxis.ForeColor = System.Drawing.Color.White
        Me.Value_StarAxis.Location = New System.Drawing.Point(616, 390)
        Me.Value_StarAxis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_StarAxis.Name = "Value_StarAxis"
        Me.Value_StarAxis.Size = New System.Drawing.Size(197, 20)
        Me.Value_StarAxis.TabIndex = 2191
        Me.Value_StarAxis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_StarAxis
        '
        Me.TXT_StarAxis.AutoEllipsis = True
        Me.TXT_StarAxis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarAxis.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarAxis.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarAxis.Location = New System.Drawing.Point(419, 390)
        Me.TXT_StarAxis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarAxis.Name = "TXT_StarAxis"
        Me.TXT_StarAxis.Size = New System.Drawing.Size(197, 20)
        Me.TXT_StarAxis.TabIndex = 2190
        Me.TXT_StarAxis.Text = "SEMI MAJOR AXIS"
        Me.TXT_StarAxis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.AutoEllipsis = True
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(833, 375)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(394, 1)
        Me.Label50.TabIndex = 2189
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.AutoEllipsis = True
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(419, 375)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(394, 1)
        Me.Label49.TabIndex = 2188
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.AutoEllipsis = True
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(5, 585)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(394, 1)
        Me.Label48.TabIndex = 2187
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.AutoEllipsis = True
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label47.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(5, 550)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(394, 1)
        Me.Label47.TabIndex = 2186
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.AutoEllipsis = True
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(6, 515)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(394, 1)
        Me.Label44.TabIndex = 2185
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarGravity
        '
        Me.Value_StarGravity.AutoEllipsis = True
        Me.Value_StarGravity.BackColor = System.Drawing.Color.Black
        Me.Value_StarGravity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarGravity.ForeColor = System.Drawing.Color.White
        Me.Value_StarGravity.Location = New System.Drawing.Point(202, 495)
        Me.Value_StarGravity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_StarGravity.Name = "Value_StarGravity"
        Me.Value_StarGravity.Size = New System.Drawing.Size(197, 20)
        Me.Value_StarGravity.TabIndex = 2184
        Me.Value_StarGravity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_StarGravity
        '
        Me.TXT_StarGravity.AutoEllipsis = True
        Me.TXT_StarGravity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarGravity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarGravity.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarGravity.Location = New System.Drawing.Point(5, 495)
        Me.TXT_StarGravity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarGravity.Name = "TXT_StarGravity"
        Me.TXT_StarGravity.Size = New System.Drawing.Size(197, 20)
        Me.TXT_StarGravity.TabIndex = 2183
        Me.TXT_StarGravity.Text = "GRAVITY"
        Me.TXT_StarGravity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.AutoEllipsis = True
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(6, 480)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(394, 1)
        Me.Label41.TabIndex = 2182
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Density
        '
        Me.Value_Density.AutoEllipsis = True
        Me.Value_Density.BackColor = System.Drawing.Color.Black
        Me.Value_Density.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Density.ForeColor = System.Drawing.Color.White
        Me.Value_Density.Location = New System.Drawing.Point(202, 530)
        Me.Value_Density.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Density.Name = "Value_Density"
        Me.Value_Density.Size = New System.Drawing.Size(197, 20)
        Me.Value_Density.TabIndex = 2181
        Me.Value_Density.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_StarDensity
        '
        Me.TXT_StarDensity.AutoEllipsis = True
        Me.TXT_StarDensity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarDensity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarDensity.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarDensity.Location = New System.Drawing.Point(5, 530)
        Me.TXT_StarDensity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarDensity.Name = "TXT_StarDensity"
        Me.TXT_StarDensity.Size = New System.Drawing.Size(197, 20)
        Me.TXT_StarDensity.TabIndex = 2180
        Me.TXT_StarDensity.Text = "AVERAGE DENSITY"
        Me.TXT_StarDensity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.AutoEllipsis = True
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(5, 445)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(394, 1)
        Me.Label38.TabIndex = 2179
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarVolume
        '
        Me.Value_StarVolume.AutoEllipsis = True
        Me.Value_StarVolume.BackColor = System.Drawing.Color.Black
        Me.Value_StarVolume.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarVolume.ForeColor = System.Drawing.Color.White
        Me.Value_StarVolume.Location = New System.Drawing.Point(202, 390)
        Me.Value_StarVolume.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_StarVolume.Name = "Value_StarVolume"
        Me.Value_StarVolume.Size = New System.Drawing.Size(197, 20)
        Me.Value_StarVolume.TabIndex = 2178
        Me.Value_StarVolume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_StarVolume
        '
        Me.TXT_StarVolume.AutoEllipsis = True
        Me.TXT_StarVolume.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarVolume.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarVolume.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarVolume.Location = New System.Drawing.Point(5, 390)
        Me.TXT_StarVolume.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarVolume.Name = "TXT_StarVolume"
        Me.TXT_StarVolume.Size = New System.Drawing.Size(197, 20)
        Me.TXT_StarVolume.TabIndex = 2177
        Me.TXT_StarVolume.Text = "VOLUME"
        Me.TXT_StarVolume.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_StarSetDestination
        '
        Me.BTN_StarSetDestination.BackColor = System.Drawing.Color.Black
        Me.BTN_StarSetDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_StarSetDestination.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_StarSetDestination.ForeColor = System.Drawing.Color.White
        Me.BTN_StarSetDestination.Location = New System.Drawing.Point(233, 260)
        Me.BTN_StarSetDestination.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_StarSetDestination.Name = "BTN_StarSetDestination"
        Me.BTN_StarSetDestination.Size = New System.Drawing.Size(222, 20)
        Me.BTN_StarSetDestination.TabIndex = 1682
        Me.BTN_StarSetDestination.Text = "SET AS DESTINATION"
        Me.BTN_StarSetDestination.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_StarImageData
        '
        Me.BTN_StarImageData.BackColor = System.Drawing.Color.Black
        Me.BTN_StarImageData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_StarImageData.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_StarImageData.ForeColor = System.Drawing.Color.White
        Me.BTN_StarImageData.Location = New System.Drawing.Point(5, 260)
        Me.BTN_StarImageData.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_StarImageData.Name = "BTN_StarImageData"
        Me.BTN_StarImageData.Size = New System.Drawing.Size(222, 20)
        Me.BTN_StarImageData.TabIndex = 1682
        Me.BTN_StarImageData.Text = "NEW IMAGE DATA"
        Me.BTN_StarImageData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoEllipsis = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(833, 340)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(394, 2)
        Me.Label34.TabIndex = 2176
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_StarRotation
        '
        Me.TXT_StarRotation.AutoEllipsis = True
        Me.TXT_StarRotation.BackColor = System.Drawing.Color.Black
        Me.TXT_StarRotation.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_StarRotation.ForeColor = System.Drawing.Color.White
        Me.TXT_StarRotation.Location = New System.Drawing.Point(833, 308)
        Me.TXT_StarRotation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarRotation.Name = "TXT_StarRotation"
        Me.TXT_StarRotation.Size = New System.Drawing.Size(394, 34)
        Me.TXT_StarRotation.TabIndex = 2175
        Me.TXT_StarRotation.Text = "ROTATION CHARACTERISTICS"
        Me.TXT_StarRotation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoEllipsis = True
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(419, 340)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(394, 2)
        Me.Label29.TabIndex = 2174
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_StarOrbital
        '
        Me.TXT_StarOrbital.AutoEllipsis = True
        Me.TXT_StarOrbital.BackColor = System.Drawing.Color.Black
        Me.TXT_StarOrbital.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_StarOrbital.ForeColor = System.Drawing.Color.White
        Me.TXT_StarOrbital.Location = New System.Drawing.Point(419, 308)
        Me.TXT_StarOrbital.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarOrbital.Name = "TXT_StarOrbital"
        Me.TXT_StarOrbital.Size = New System.Drawing.Size(394, 34)
        Me.TXT_StarOrbital.TabIndex = 2173
        Me.TXT_StarOrbital.Text = "ORBITAL CHARACTERISTICS"
        Me.TXT_StarOrbital.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoEllipsis = True
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(5, 340)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(394, 2)
        Me.Label27.TabIndex = 1683
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(5, 375)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(394, 1)
        Me.Label26.TabIndex = 2172
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_StarPhysical
        '
        Me.TXT_StarPhysical.AutoEllipsis = True
        Me.TXT_StarPhysical.BackColor = System.Drawing.Color.Black
        Me.TXT_StarPhysical.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_StarPhysical.ForeColor = System.Drawing.Color.White
        Me.TXT_StarPhysical.Location = New System.Drawing.Point(5, 308)
        Me.TXT_StarPhysical.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarPhysical.Name = "TXT_StarPhysical"
        Me.TXT_StarPhysical.Size = New System.Drawing.Size(394, 34)
        Me.TXT_StarPhysical.TabIndex = 1682
        Me.TXT_StarPhysical.Text = "PHYSICAL CHARACTERISTICS"
        Me.TXT_StarPhysical.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Luminosity
        '
        Me.Value_Luminosity.AutoEllipsis = True
        Me.Value_Luminosity.BackColor = System.Drawing.Color.Black
        Me.Value_Luminosity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Luminosity.ForeColor = System.Drawing.Color.White
        Me.Value_Luminosity.Location = New System.Drawing.Point(845, 83)
        Me.Value_Luminosity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Luminosity.Name = "Value_Luminosity"
        Me.Value_Luminosity.Size = New System.Drawing.Size(378, 20)
        Me.Value_Luminosity.TabIndex = 2171
        Me.Value_Luminosity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Luminosity
        '
        Me.TXT_Luminosity.AutoEllipsis = True
        Me.TXT_Luminosity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Luminosity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Luminosity.ForeColor = System.Drawing.Color.Black
        Me.TXT_Luminosity.Location = New System.Drawing.Point(467, 83)
        Me.TXT_Luminosity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Luminosity.Name = "TXT_Luminosity"
        Me.TXT_Luminosity.Size = New System.Drawing.Size(378, 20)
        Me.TXT_Luminosity.TabIndex = 2170
        Me.TXT_Luminosity.Text = "LUMINOSITY CLASS"
        Me.TXT_Luminosity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoEllipsis = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(4, 410)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(394, 1)
        Me.Label24.TabIndex = 2169
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoEllipsis = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(467, 173)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(756, 1)
        Me.Label23.TabIndex = 2168
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(467, 138)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(756, 1)
        Me.Label22.TabIndex = 2167
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarClass
        '
        Me.Value_StarClass.AutoEllipsis = True
        Me.Value_StarClass.BackColor = System.Drawing.Color.Black
        Me.Value_StarClass.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarClass.ForeColor = System.Drawing.Color.White
        Me.Value_StarClass.Location = New System.Drawing.Point(845, 153)
        Me.Value_StarClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_StarClass.Name = "Value_StarClass"
        Me.Value_StarClass.Size = New System.Drawing.Size(378, 20)
        Me.Value_StarClass.TabIndex = 2166
        Me.Value_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(467, 103)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(756, 1)
        Me.Label20.TabIndex = 2165
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_StarSystem
        '
        Me.TXT_StarSystem.AutoEllipsis = True
        Me.TXT_StarSystem.BackColor = System.Drawing.Color.Black
        Me.TXT_StarSystem.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_StarSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarSystem.Location = New System.Drawing.Point(467, 44)
        Me.TXT_StarSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarSystem.Name = "TXT_StarSystem"
        Me.TXT_StarSystem.Size = New System.Drawing.Size(756, 26)
        Me.TXT_StarSystem.TabIndex = 2164
        Me.TXT_StarSystem.Text = "STAR SYSTEM NAME"
        Me.TXT_StarSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Star
        '
        Me.PIC_Star.BackColor = System.Drawing.Color.Black
        Me.PIC_Star.Location = New System.Drawing.Point(5, 4)
        Me.PIC_Star.Name = "PIC_Star"
        Me.PIC_Star.Size = New System.Drawing.Size(450, 252)
        Me.PIC_Star.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Star.TabIndex = 2163
        Me.PIC_Star.TabStop = False
        '
        'Panel_PlanetDetails
        '
        Me.Panel_PlanetDetails.BackColor = System.Drawing.Color.Black
        Me.Panel_PlanetDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PlanetDetails.Controls.Add(Me.BTN_SignalData)
        Me.Panel_PlanetDetails.Controls.Add(Me.BTN_RingData)
        Me.Panel_PlanetDetails.Controls.Add(Me.BTN_CompositionData)
        Me.Panel_PlanetDetails.Controls.Add(Me.BTN_AtmosphereData)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label74)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetDistanceSol)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetDistanceSol)
        Me.Panel_PlanetDetails.Controls.Add(Me.TB_PlanetData)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label77)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label79)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetRecorded)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetRecorded)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label82)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetDistanceLS)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetDistanceLS)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label85)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetVolcanism)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetVolcanism)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label88)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_TidalLock)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetTidalLock)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label91)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetTilt)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetTilt)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label95)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetPeriapsis)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetPeriapsis)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label99)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetInclination)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetInclination)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label102)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetEccentricity)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetEccentricity)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label105)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetAxis)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetAxis)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label108)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label109)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label110)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label111)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label112)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetGravity)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetGravity)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label116)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetPressure)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetPressure)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label119)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetMass)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetMass)
        Me.Panel_PlanetDetails.Controls.Add(Me.BTN_PlanetSetDestination)
        Me.Panel_PlanetDetails.Controls.Add(Me.BTN_PlanetImageData)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label124)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetRotation)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label126)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetOrbital)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label128)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label129)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetPhysical)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetClass)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetClass)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label133)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label134)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label135)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetaryAtmosphere)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label137)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetRotationPeriod)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetSystem)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetOrbitPeriod)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetVolume)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetRotationPeriod)
        Me.Panel_PlanetDetails.Controls.Add(Me.PIC_Planet)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetOrbitPeriod)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetName)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetVolume)
        Me.Panel_PlanetDetails.Controls.Add(Me.Label146)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetaryAtmosphere)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetTemp)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetAtmosphere)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetAtmosphere)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_PlanetRadius)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetRadius)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_PlanetTemp)
        Me.Panel_PlanetDetails.Controls.Add(Me.Value_TerraformState)
        Me.Panel_PlanetDetails.Controls.Add(Me.TXT_TerraformState)
        Me.Panel_PlanetDetails.ForeColor = System.Drawing.Color.White
        Me.Panel_PlanetDetails.Location = New System.Drawing.Point(398, 270)
        Me.Panel_PlanetDetails.Name = "Panel_PlanetDetails"
        Me.Panel_PlanetDetails.Size = New System.Drawing.Size(1232, 613)
        Me.Panel_PlanetDetails.TabIndex = 2164
        '
        'BTN_SignalData
        '
        Me.BTN_SignalData.BackColor = System.Drawing.Color.Black
        Me.BTN_SignalData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SignalData.Image = My.Resources.Resources.geosignal
        Me.BTN_SignalData.Location = New System.Drawing.Point(1133, 429)
        Me.BTN_SignalData.Name = "BTN_SignalData"
        Me.BTN_SignalData.Size = New System.Drawing.Size(94, 30)
        Me.BTN_SignalData.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_SignalData.TabIndex = 2227
        Me.BTN_SignalData.TabStop = False
        '
        'BTN_RingData
        '
        Me.BTN_RingData.BackColor = System.Drawing.Color.Black
        Me.BTN_RingData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_RingData.Image = CType(resources.GetObject("BTN_RingData.Image"), System.Drawing.Image)
        Me.BTN_RingData.Location = New System.Drawing.Point(1033, 429)
        Me.BTN_RingData.Name = "BTN_RingData"
        Me.BTN_RingData.Size = New System.Drawing.Size(94, 30)
        Me.BTN_RingData.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_RingData.TabIndex = 2226
        Me.BTN_RingData.TabStop = False
        '
        'BTN_CompositionData
        '
        Me.BTN_CompositionData.BackColor = System.Drawing.Color.Black
        Me.BTN_CompositionData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_CompositionData.Image = CType(resources.GetObject("BTN_CompositionData.Image"), System.Drawing.Image)
        Me.BTN_CompositionData.Location = New System.Drawing.Point(933, 429)
        Me.BTN_CompositionData.Name = "BTN_CompositionData"
        Me.BTN_CompositionData.Size = New System.Drawing.Size(94, 30)
        Me.BTN_CompositionData.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_CompositionData.TabIndex = 2225
        Me.BTN_CompositionData.TabStop = False
        '
        'BTN_AtmosphereData
        '
        Me.BTN_AtmosphereData.BackColor = System.Drawing.Color.Black
        Me.BTN_AtmosphereData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_AtmosphereData.Image = CType(resources.GetObject("BTN_AtmosphereData.Image"), System.Drawing.Image)
        Me.BTN_AtmosphereData.Location = New System.Drawing.Point(833, 429)
        Me.BTN_AtmosphereData.Name = "BTN_AtmosphereData"
        Me.BTN_AtmosphereData.Size = New System.Drawing.Size(94, 30)
        Me.BTN_AtmosphereData.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_AtmosphereData.TabIndex = 2224
        Me.BTN_AtmosphereData.TabStop = False
        '
        'Label74
        '
        Me.Label74.AutoEllipsis = True
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label74.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(419, 585)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(394, 1)
        Me.Label74.TabIndex = 2221
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetDistanceSol
        '
        Me.Value_PlanetDistanceSol.AutoEllipsis = True
        Me.Value_PlanetDistanceSol.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetDistanceSol.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetDistanceSol.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetDistanceSol.Location = New System.Drawing.Point(616, 565)
        Me.Value_PlanetDistanceSol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetDistanceSol.Name = "Value_PlanetDistanceSol"
        Me.Value_PlanetDistanceSol.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetDistanceSol.TabIndex = 2220
        Me.Value_PlanetDistanceSol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetDistanceSol
        '
        Me.TXT_PlanetDistanceSol.AutoEllipsis = True
        Me.TXT_PlanetDistanceSol.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetDistanceSol.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetDistanceSol.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetDistanceSol.Location = New System.Drawing.Point(419, 565)
        Me.TXT_PlanetDistanceSol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetDistanceSol.Name = "TXT_PlanetDistanceSol"
        Me.TXT_PlanetDistanceSol.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetDistanceSol.TabIndex = 2219
        Me.TXT_PlanetDistanceSol.Text = "DISTANCE TO SOL"
        Me.TXT_PlanetDistanceSol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_PlanetData
        '
        Me.TB_PlanetData.BackColor = System.Drawing.Color.Black
        Me.TB_PlanetData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_PlanetData.Font = New System.Drawing.Font("Sintony", 11.0!, System.Drawing.FontStyle.Bold)
        Me.TB_PlanetData.ForeColor = System.Drawing.Color.White
        Me.TB_PlanetData.Location = New System.Drawing.Point(833, 465)
        Me.TB_PlanetData.Multiline = True
        Me.TB_PlanetData.Name = "TB_PlanetData"
        Me.TB_PlanetData.ReadOnly = True
        Me.TB_PlanetData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_PlanetData.Size = New System.Drawing.Size(394, 121)
        Me.TB_PlanetData.TabIndex = 1686
        Me.TB_PlanetData.TabStop = False
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label77.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(833, 458)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(394, 2)
        Me.Label77.TabIndex = 2218
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.AutoEllipsis = True
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label79.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(467, 278)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(756, 1)
        Me.Label79.TabIndex = 2216
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetRecorded
        '
        Me.Value_PlanetRecorded.AutoEllipsis = True
        Me.Value_PlanetRecorded.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetRecorded.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetRecorded.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetRecorded.Location = New System.Drawing.Point(845, 258)
        Me.Value_PlanetRecorded.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetRecorded.Name = "Value_PlanetRecorded"
        Me.Value_PlanetRecorded.Size = New System.Drawing.Size(378, 20)
        Me.Value_PlanetRecorded.TabIndex = 2215
        Me.Value_PlanetRecorded.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetRecorded
        '
        Me.TXT_PlanetRecorded.AutoEllipsis = True
        Me.TXT_PlanetRecorded.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetRecorded.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetRecorded.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetRecorded.Location = New System.Drawing.Point(467, 258)
        Me.TXT_PlanetRecorded.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetRecorded.Name = "TXT_PlanetRecorded"
        Me.TXT_PlanetRecorded.Size = New System.Drawing.Size(378, 20)
        Me.TXT_PlanetRecorded.TabIndex = 2214
        Me.TXT_PlanetRecorded.Text = "PLANET RECORDED"
        Me.TXT_PlanetRecorded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.AutoEllipsis = True
        Me.Label82.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label82.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(467, 243)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(756, 1)
        Me.Label82.TabIndex = 2213
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetDistanceLS
        '
        Me.Value_PlanetDistanceLS.AutoEllipsis = True
        Me.Value_PlanetDistanceLS.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetDistanceLS.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetDistanceLS.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetDistanceLS.Location = New System.Drawing.Point(845, 223)
        Me.Value_PlanetDistanceLS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetDistanceLS.Name = "Value_PlanetDistanceLS"
        Me.Value_PlanetDistanceLS.Size = New System.Drawing.Size(378, 20)
        Me.Value_PlanetDistanceLS.TabIndex = 2212
        Me.Value_PlanetDistanceLS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetDistanceLS
        '
        Me.TXT_PlanetDistanceLS.AutoEllipsis = True
        Me.TXT_PlanetDistanceLS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetDistanceLS.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetDistanceLS.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetDistanceLS.Location = New System.Drawing.Point(467, 223)
        Me.TXT_PlanetDistanceLS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetDistanceLS.Name = "TXT_PlanetDistanceLS"
        Me.TXT_PlanetDistanceLS.Size = New System.Drawing.Size(378, 20)
        Me.TXT_PlanetDistanceLS.TabIndex = 2211
        Me.TXT_PlanetDistanceLS.Text = "DISTANCE FROM ARRIVAL POINT"
        Me.TXT_PlanetDistanceLS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.AutoEllipsis = True
        Me.Label85.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label85.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(467, 208)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(756, 1)
        Me.Label85.TabIndex = 2210
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetVolcanism
        '
        Me.Value_PlanetVolcanism.AutoEllipsis = True
        Me.Value_PlanetVolcanism.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetVolcanism.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetVolcanism.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetVolcanism.Location = New System.Drawing.Point(845, 188)
        Me.Value_PlanetVolcanism.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetVolcanism.Name = "Value_PlanetVolcanism"
        Me.Value_PlanetVolcanism.Size = New System.Drawing.Size(378, 20)
        Me.Value_PlanetVolcanism.TabIndex = 2209
        Me.Value_PlanetVolcanism.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetVolcanism
        '
        Me.TXT_PlanetVolcanism.AutoEllipsis = True
        Me.TXT_PlanetVolcanism.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetVolcanism.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetVolcanism.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetVolcanism.Location = New System.Drawing.Point(467, 188)
        Me.TXT_PlanetVolcanism.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetVolcanism.Name = "TXT_PlanetVolcanism"
        Me.TXT_PlanetVolcanism.Size = New System.Drawing.Size(378, 20)
        Me.TXT_PlanetVolcanism.TabIndex = 2208
        Me.TXT_PlanetVolcanism.Text = "PLANETARY VOLCANISM"
        Me.TXT_PlanetVolcanism.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.AutoEllipsis = True
        Me.Label88.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label88.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(419, 550)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(394, 1)
        Me.Label88.TabIndex = 2207
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TidalLock
        '
        Me.Value_TidalLock.AutoEllipsis = True
        Me.Value_TidalLock.BackColor = System.Drawing.Color.Black
        Me.Value_TidalLock.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TidalLock.ForeColor = System.Drawing.Color.White
        Me.Value_TidalLock.Location = New System.Drawing.Point(616, 530)
        Me.Value_TidalLock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TidalLock.Name = "Value_TidalLock"
        Me.Value_TidalLock.Size = New System.Drawing.Size(197, 20)
        Me.Value_TidalLock.TabIndex = 2206
        Me.Value_TidalLock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetTidalLock
        '
        Me.TXT_PlanetTidalLock.AutoEllipsis = True
        Me.TXT_PlanetTidalLock.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetTidalLock.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetTidalLock.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetTidalLock.Location = New System.Drawing.Point(419, 530)
        Me.TXT_PlanetTidalLock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetTidalLock.Name = "TXT_PlanetTidalLock"
        Me.TXT_PlanetTidalLock.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetTidalLock.TabIndex = 2205
        Me.TXT_PlanetTidalLock.Text = "TIDALLY LOCKED"
        Me.TXT_PlanetTidalLock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.AutoEllipsis = True
        Me.Label91.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label91.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(833, 410)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(394, 1)
        Me.Label91.TabIndex = 2204
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PlanetTilt
        '
        Me.Value_PlanetTilt.AutoEllipsis = True
        Me.Value_PlanetTilt.BackColor = System.Drawing.Color.Black
        Me.Value_PlanetTilt.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PlanetTilt.ForeColor = System.Drawing.Color.White
        Me.Value_PlanetTilt.Location = New System.Drawing.Point(1030, 390)
        Me.Value_PlanetTilt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PlanetTilt.Name = "Value_PlanetTilt"
        Me.Value_PlanetTilt.Size = New System.Drawing.Size(197, 20)
        Me.Value_PlanetTilt.TabIndex = 2203
        Me.Value_PlanetTilt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PlanetTilt
        '
        Me.TXT_PlanetTilt.AutoEllipsis = True
        Me.TXT_PlanetTilt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PlanetTilt.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PlanetTilt.ForeColor = System.Drawing.Color.Black
        Me.TXT_PlanetTilt.Location = New System.Drawing.Point(833, 390)
        Me.TXT_PlanetTilt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PlanetTilt.Name = "TXT_PlanetTilt"
        Me.TXT_PlanetTilt.Size = New System.Drawing.Size(197, 20)
        Me.TXT_PlanetTilt.TabIndex = 2202
        Me.TXT_PlanetTilt.Text = "AXIAL TILT"
        Me.TXT_PlanetTilt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.AutoEllipsis = True
        Me.Label95.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label95.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(419, 515)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    End Sub

End Class
