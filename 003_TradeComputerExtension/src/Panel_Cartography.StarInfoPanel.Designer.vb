Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        ' 
        ' INFOS_TXT_StarPhysical
        ' 
        Me.INFOS_TXT_StarPhysical.AutoEllipsis = True
        Me.INFOS_TXT_StarPhysical.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarPhysical.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarPhysical.ForeColor = System.Drawing.Color.White
        Me.INFOS_TXT_StarPhysical.Location = New System.Drawing.Point(20, 174)
        Me.INFOS_TXT_StarPhysical.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarPhysical.Name = "INFOS_TXT_StarPhysical"
        Me.INFOS_TXT_StarPhysical.Size = New System.Drawing.Size(337, 20)
        Me.INFOS_TXT_StarPhysical.TabIndex = 2239
        Me.INFOS_TXT_StarPhysical.Text = "PHYSICAL CHARACTERISTICS"
        Me.INFOS_TXT_StarPhysical.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Label46
        ' 
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(20, 196)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(336, 1)
        Me.Label46.TabIndex = 2238
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Label52
        ' 
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label52.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(20, 172)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(336, 1)
        Me.Label52.TabIndex = 2237
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Label53
        ' 
        Me.Label53.AutoEllipsis = True
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label53.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(21, 302)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(336, 1)
        Me.Label53.TabIndex = 2251
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarTemp
        ' 
        Me.INFOS_Value_StarTemp.AutoEllipsis = True
        Me.INFOS_Value_StarTemp.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarTemp.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarTemp.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarTemp.Location = New System.Drawing.Point(178, 286)
        Me.INFOS_Value_StarTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarTemp.Name = "INFOS_Value_StarTemp"
        Me.INFOS_Value_StarTemp.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarTemp.TabIndex = 2250
        Me.INFOS_Value_StarTemp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarTemp
        ' 
        Me.INFOS_TXT_StarTemp.AutoEllipsis = True
        Me.INFOS_TXT_StarTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarTemp.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarTemp.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarTemp.Location = New System.Drawing.Point(21, 286)
        Me.INFOS_TXT_StarTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarTemp.Name = "INFOS_TXT_StarTemp"
        Me.INFOS_TXT_StarTemp.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarTemp.TabIndex = 2249
        Me.INFOS_TXT_StarTemp.Text = "SURFACE TEMPERATURE"
        Me.INFOS_TXT_StarTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label58
        ' 
        Me.Label58.AutoEllipsis = True
        Me.Label58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label58.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(21, 275)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(336, 1)
        Me.Label58.TabIndex = 2248
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarMass
        ' 
        Me.INFOS_Value_StarMass.AutoEllipsis = True
        Me.INFOS_Value_StarMass.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarMass.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarMass.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarMass.Location = New System.Drawing.Point(178, 259)
        Me.INFOS_Value_StarMass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarMass.Name = "INFOS_Value_StarMass"
        Me.INFOS_Value_StarMass.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarMass.TabIndex = 2247
        Me.INFOS_Value_StarMass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarMass
        ' 
        Me.INFOS_TXT_StarMass.AutoEllipsis = True
        Me.INFOS_TXT_StarMass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarMass.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarMass.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarMass.Location = New System.Drawing.Point(21, 259)
        Me.INFOS_TXT_StarMass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarMass.Name = "INFOS_TXT_StarMass"
        Me.INFOS_TXT_StarMass.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarMass.TabIndex = 2246
        Me.INFOS_TXT_StarMass.Text = "SOLAR MASSES"
        Me.INFOS_TXT_StarMass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label62
        ' 
        Me.Label62.AutoEllipsis = True
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(20, 248)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(336, 1)
        Me.Label62.TabIndex = 2245
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarVolume
        ' 
        Me.INFOS_Value_StarVolume.AutoEllipsis = True
        Me.INFOS_Value_StarVolume.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarVolume.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarVolume.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarVolume.Location = New System.Drawing.Point(177, 232)
        Me.INFOS_Value_StarVolume.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarVolume.Name = "INFOS_Value_StarVolume"
        Me.INFOS_Value_StarVolume.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarVolume.TabIndex = 2244
        Me.INFOS_Value_StarVolume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarVolume
        ' 
        Me.INFOS_TXT_StarVolume.AutoEllipsis = True
        Me.INFOS_TXT_StarVolume.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarVolume.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarVolume.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarVolume.Location = New System.Drawing.Point(20, 232)
        Me.INFOS_TXT_StarVolume.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarVolume.Name = "INFOS_TXT_StarVolume"
        Me.INFOS_TXT_StarVolume.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarVolume.TabIndex = 2243
        Me.INFOS_TXT_StarVolume.Text = "VOLUME"
        Me.INFOS_TXT_StarVolume.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label68
        ' 
        Me.Label68.AutoEllipsis = True
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label68.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(20, 221)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(336, 1)
        Me.Label68.TabIndex = 2242
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarRadius
        ' 
        Me.INFOS_Value_StarRadius.AutoEllipsis = True
        Me.INFOS_Value_StarRadius.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarRadius.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarRadius.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarRadius.Location = New System.Drawing.Point(177, 205)
        Me.INFOS_Value_StarRadius.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarRadius.Name = "INFOS_Value_StarRadius"
        Me.INFOS_Value_StarRadius.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarRadius.TabIndex = 2241
        Me.INFOS_Value_StarRadius.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarRadius
        ' 
        Me.INFOS_TXT_StarRadius.AutoEllipsis = True
        Me.INFOS_TXT_StarRadius.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarRadius.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarRadius.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarRadius.Location = New System.Drawing.Point(20, 205)
        Me.INFOS_TXT_StarRadius.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarRadius.Name = "INFOS_TXT_StarRadius"
        Me.INFOS_TXT_StarRadius.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarRadius.TabIndex = 2240
        Me.INFOS_TXT_StarRadius.Text = "SOLAR RADIUS"
        Me.INFOS_TXT_StarRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label73
        ' 
        Me.Label73.AutoEllipsis = True
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label73.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(21, 356)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(336, 1)
        Me.Label73.TabIndex = 2257
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarDensity
        ' 
        Me.INFOS_Value_StarDensity.AutoEllipsis = True
        Me.INFOS_Value_StarDensity.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarDensity.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarDensity.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarDensity.Location = New System.Drawing.Point(178, 340)
        Me.INFOS_Value_StarDensity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarDensity.Name = "INFOS_Value_StarDensity"
        Me.INFOS_Value_StarDensity.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarDensity.TabIndex = 2256
        Me.INFOS_Value_StarDensity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarDensity
        ' 
        Me.INFOS_TXT_StarDensity.AutoEllipsis = True
        Me.INFOS_TXT_StarDensity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarDensity.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarDensity.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarDensity.Location = New System.Drawing.Point(21, 340)
        Me.INFOS_TXT_StarDensity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarDensity.Name = "INFOS_TXT_StarDensity"
        Me.INFOS_TXT_StarDensity.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarDensity.TabIndex = 2255
        Me.INFOS_TXT_StarDensity.Text = "AVERAGE DENSITY"
        Me.INFOS_TXT_StarDensity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label78
        ' 
        Me.Label78.AutoEllipsis = True
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label78.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(21, 329)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(336, 1)
        Me.Label78.TabIndex = 2254
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarGravity
        ' 
        Me.INFOS_Value_StarGravity.AutoEllipsis = True
        Me.INFOS_Value_StarGravity.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarGravity.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarGravity.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarGravity.Location = New System.Drawing.Point(178, 313)
        Me.INFOS_Value_StarGravity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarGravity.Name = "INFOS_Value_StarGravity"
        Me.INFOS_Value_StarGravity.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarGravity.TabIndex = 2253
        Me.INFOS_Value_StarGravity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarGravity
        ' 
        Me.INFOS_TXT_StarGravity.AutoEllipsis = True
        Me.INFOS_TXT_StarGravity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarGravity.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarGravity.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarGravity.Location = New System.Drawing.Point(21, 313)
        Me.INFOS_TXT_StarGravity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarGravity.Name = "INFOS_TXT_StarGravity"
        Me.INFOS_TXT_StarGravity.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarGravity.TabIndex = 2252
        Me.INFOS_TXT_StarGravity.Text = "GRAVITY"
        Me.INFOS_TXT_StarGravity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label83
        ' 
        Me.Label83.AutoEllipsis = True
        Me.Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label83.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(21, 383)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(336, 1)
        Me.Label83.TabIndex = 2260
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarAge
        ' 
        Me.INFOS_Value_StarAge.AutoEllipsis = True
        Me.INFOS_Value_StarAge.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarAge.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarAge.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarAge.Location = New System.Drawing.Point(178, 367)
        Me.INFOS_Value_StarAge.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarAge.Name = "INFOS_Value_StarAge"
        Me.INFOS_Value_StarAge.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarAge.TabIndex = 2259
        Me.INFOS_Value_StarAge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarAge
        ' 
        Me.INFOS_TXT_StarAge.AutoEllipsis = True
        Me.INFOS_TXT_StarAge.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarAge.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarAge.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarAge.Location = New System.Drawing.Point(21, 367)
        Me.INFOS_TXT_StarAge.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarAge.Name = "INFOS_TXT_StarAge"
        Me.INFOS_TXT_StarAge.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarAge.TabIndex = 2258
        Me.INFOS_TXT_StarAge.Text = "STAR AGE"
        Me.INFOS_TXT_StarAge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label87
        ' 
        Me.Label87.AutoEllipsis = True
        Me.Label87.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label87.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(22, 611)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(336, 1)
        Me.Label87.TabIndex = 2284
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarDistanceCore
        ' 
        Me.INFOS_Value_StarDistanceCore.AutoEllipsis = True
        Me.INFOS_Value_StarDistanceCore.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarDistanceCore.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarDistanceCore.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarDistanceCore.Location = New System.Drawing.Point(179, 595)
        Me.INFOS_Value_StarDistanceCore.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarDistanceCore.Name = "INFOS_Value_StarDistanceCore"
        Me.INFOS_Value_StarDistanceCore.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarDistanceCore.TabIndex = 2283
        Me.INFOS_Value_StarDistanceCore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarDistanceCore
        ' 
        Me.INFOS_TXT_StarDistanceCore.AutoEllipsis = True
        Me.INFOS_TXT_StarDistanceCore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarDistanceCore.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarDistanceCore.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarDistanceCore.Location = New System.Drawing.Point(22, 595)
        Me.INFOS_TXT_StarDistanceCore.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarDistanceCore.Name = "INFOS_TXT_StarDistanceCore"
        Me.INFOS_TXT_StarDistanceCore.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarDistanceCore.TabIndex = 2282
        Me.INFOS_TXT_StarDistanceCore.Text = "DISTANCE TO GAL. CORE"
        Me.INFOS_TXT_StarDistanceCore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label92
        ' 
        Me.Label92.AutoEllipsis = True
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label92.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(22, 584)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(336, 1)
        Me.Label92.TabIndex = 2281
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StardistanceSol
        ' 
        Me.INFOS_Value_StardistanceSol.AutoEllipsis = True
        Me.INFOS_Value_StardistanceSol.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StardistanceSol.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StardistanceSol.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StardistanceSol.Location = New System.Drawing.Point(179, 568)
        Me.INFOS_Value_StardistanceSol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StardistanceSol.Name = "INFOS_Value_StardistanceSol"
        Me.INFOS_Value_StardistanceSol.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StardistanceSol.TabIndex = 2280
        Me.INFOS_Value_StardistanceSol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StardistanceSol
        ' 
        Me.INFOS_TXT_StardistanceSol.AutoEllipsis = True
        Me.INFOS_TXT_StardistanceSol.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StardistanceSol.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StardistanceSol.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StardistanceSol.Location = New System.Drawing.Point(22, 568)
        Me.INFOS_TXT_StardistanceSol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StardistanceSol.Name = "INFOS_TXT_StardistanceSol"
        Me.INFOS_TXT_StardistanceSol.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StardistanceSol.TabIndex = 2279
        Me.INFOS_TXT_StardistanceSol.Text = "DISTANCE TO SOL"
        Me.INFOS_TXT_StardistanceSol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label96
        ' 
        Me.Label96.AutoEllipsis = True
        Me.Label96.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label96.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(22, 557)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(336, 1)
        Me.Label96.TabIndex = 2278
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarPeriapsis
        ' 
        Me.INFOS_Value_StarPeriapsis.AutoEllipsis = True
        Me.INFOS_Value_StarPeriapsis.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarPeriapsis.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarPeriapsis.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarPeriapsis.Location = New System.Drawing.Point(179, 541)
        Me.INFOS_Value_StarPeriapsis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarPeriapsis.Name = "INFOS_Value_StarPeriapsis"
        Me.INFOS_Value_StarPeriapsis.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarPeriapsis.TabIndex = 2277
        Me.INFOS_Value_StarPeriapsis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarPeriapsis
        ' 
        Me.INFOS_TXT_StarPeriapsis.AutoEllipsis = True
        Me.INFOS_TXT_StarPeriapsis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarPeriapsis.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarPeriapsis.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarPeriapsis.Location = New System.Drawing.Point(22, 541)
        Me.INFOS_TXT_StarPeriapsis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarPeriapsis.Name = "INFOS_TXT_StarPeriapsis"
        Me.INFOS_TXT_StarPeriapsis.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarPeriapsis.TabIndex = 2276
        Me.INFOS_TXT_StarPeriapsis.Text = "ARC OF PERIAPSIS"
        Me.INFOS_TXT_StarPeriapsis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label100
        ' 
        Me.Label100.AutoEllipsis = True
        Me.Label100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label100.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(22, 530)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(336, 1)
        Me.Label100.TabIndex = 2275
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarInclination
        ' 
        Me.INFOS_Value_StarInclination.AutoEllipsis = True
        Me.INFOS_Value_StarInclination.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarInclination.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarInclination.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarInclination.Location = New System.Drawing.Point(179, 514)
        Me.INFOS_Value_StarInclination.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarInclination.Name = "INFOS_Value_StarInclination"
        Me.INFOS_Value_StarInclination.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarInclination.TabIndex = 2274
        Me.INFOS_Value_StarInclination.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarInclination
        ' 
        Me.INFOS_TXT_StarInclination.AutoEllipsis = True
        Me.INFOS_TXT_StarInclination.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarInclination.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarInclination.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarInclination.Location = New System.Drawing.Point(22, 514)
        Me.INFOS_TXT_StarInclination.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarInclination.Name = "INFOS_TXT_StarInclination"
        Me.INFOS_TXT_StarInclination.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarInclination.TabIndex = 2273
        Me.INFOS_TXT_StarInclination.Text = "ORBITAL INCLINATION"
        Me.INFOS_TXT_StarInclination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label104
        ' 
        Me.Label104.AutoEllipsis = True
        Me.Label104.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label104.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(22, 503)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(336, 1)
        Me.Label104.TabIndex = 2272
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarEccentricity
        ' 
        Me.INFOS_Value_StarEccentricity.AutoEllipsis = True
        Me.INFOS_Value_StarEccentricity.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarEccentricity.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarEccentricity.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarEccentricity.Location = New System.Drawing.Point(179, 487)
        Me.INFOS_Value_StarEccentricity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarEccentricity.Name = "INFOS_Value_StarEccentricity"
        Me.INFOS_Value_StarEccentricity.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarEccentricity.TabIndex = 2271
        Me.INFOS_Value_StarEccentricity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarEccentricity
        ' 
        Me.INFOS_TXT_StarEccentricity.AutoEllipsis = True
        Me.INFOS_TXT_StarEccentricity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarEccentricity.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarEccentricity.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarEccentricity.Location = New System.Drawing.Point(22, 487)
        Me.INFOS_TXT_StarEccentricity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarEccentricity.Name = "INFOS_TXT_StarEccentricity"
        Me.INFOS_TXT_StarEccentricity.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarEccentricity.TabIndex = 2270
        Me.INFOS_TXT_StarEccentricity.Text = "ECCENTRICITY"
        Me.INFOS_TXT_StarEccentricity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label113
        ' 
        Me.Label113.AutoEllipsis = True
        Me.Label113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label113.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(21, 476)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(336, 1)
        Me.Label113.TabIndex = 2269
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarAxis
        ' 
        Me.INFOS_Value_StarAxis.AutoEllipsis = True
        Me.INFOS_Value_StarAxis.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarAxis.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarAxis.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarAxis.Location = New System.Drawing.Point(178, 460)
        Me.INFOS_Value_StarAxis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarAxis.Name = "INFOS_Value_StarAxis"
        Me.INFOS_Value_StarAxis.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarAxis.TabIndex = 2268
        Me.INFOS_Value_StarAxis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarAxis
        ' 
        Me.INFOS_TXT_StarAxis.AutoEllipsis = True
        Me.INFOS_TXT_StarAxis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarAxis.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarAxis.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarAxis.Location = New System.Drawing.Point(21, 460)
        Me.INFOS_TXT_StarAxis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarAxis.Name = "INFOS_TXT_StarAxis"
        Me.INFOS_TXT_StarAxis.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarAxis.TabIndex = 2267
        Me.INFOS_TXT_StarAxis.Text = "SEMI MAJOR AXIS"
        Me.INFOS_TXT_StarAxis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label118
        ' 
        Me.Label118.AutoEllipsis = True
        Me.Label118.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label118.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(21, 449)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(336, 1)
        Me.Label118.TabIndex = 2266
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarOrbitPeriod
        ' 
        Me.INFOS_Value_StarOrbitPeriod.AutoEllipsis = True
        Me.INFOS_Value_StarOrbitPeriod.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarOrbitPeriod.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarOrbitPeriod.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarOrbitPeriod.Location = New System.Drawing.Point(178, 433)
        Me.INFOS_Value_StarOrbitPeriod.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarOrbitPeriod.Name = "INFOS_Value_StarOrbitPeriod"
        Me.INFOS_Value_StarOrbitPeriod.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarOrbitPeriod.TabIndex = 2265
        Me.INFOS_Value_StarOrbitPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarOrbitPeriod
        ' 
        Me.INFOS_TXT_StarOrbitPeriod.AutoEllipsis = True
        Me.INFOS_TXT_StarOrbitPeriod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarOrbitPeriod.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarOrbitPeriod.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarOrbitPeriod.Location = New System.Drawing.Point(21, 433)
        Me.INFOS_TXT_StarOrbitPeriod.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarOrbitPeriod.Name = "INFOS_TXT_StarOrbitPeriod"
        Me.INFOS_TXT_StarOrbitPeriod.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarOrbitPeriod.TabIndex = 2264
        Me.INFOS_TXT_StarOrbitPeriod.Text = "ORBIT PERIOD"
        Me.INFOS_TXT_StarOrbitPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' INFOS_TXT_StarOrbital
        ' 
        Me.INFOS_TXT_StarOrbital.AutoEllipsis = True
        Me.INFOS_TXT_StarOrbital.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarOrbital.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarOrbital.ForeColor = System.Drawing.Color.White
        Me.INFOS_TXT_StarOrbital.Location = New System.Drawing.Point(21, 402)
        Me.INFOS_TXT_StarOrbital.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarOrbital.Name = "INFOS_TXT_StarOrbital"
        Me.INFOS_TXT_StarOrbital.Size = New System.Drawing.Size(337, 20)
        Me.INFOS_TXT_StarOrbital.TabIndex = 2263
        Me.INFOS_TXT_StarOrbital.Text = "ORBITAL CHARACTERISTICS"
        Me.INFOS_TXT_StarOrbital.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Label123
        ' 
        Me.Label123.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label123.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(21, 424)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(336, 1)
        Me.Label123.TabIndex = 2262
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Label125
        ' 
        Me.Label125.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label125.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.Location = New System.Drawing.Point(21, 400)
        Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(336, 1)
        Me.Label125.TabIndex = 2261
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Label127
        ' 
        Me.Label127.AutoEllipsis = True
        Me.Label127.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label127.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Location = New System.Drawing.Point(22, 702)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(336, 1)
        Me.Label127.TabIndex = 2293
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarTilt
        ' 
        Me.INFOS_Value_StarTilt.AutoEllipsis = True
        Me.INFOS_Value_StarTilt.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarTilt.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarTilt.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarTilt.Location = New System.Drawing.Point(179, 686)
        Me.INFOS_Value_StarTilt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarTilt.Name = "INFOS_Value_StarTilt"
        Me.INFOS_Value_StarTilt.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarTilt.TabIndex = 2292
        Me.INFOS_Value_StarTilt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarTilt
        ' 
        Me.INFOS_TXT_StarTilt.AutoEllipsis = True
        Me.INFOS_TXT_StarTilt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarTilt.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarTilt.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarTilt.Location = New System.Drawing.Point(22, 686)
        Me.INFOS_TXT_StarTilt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarTilt.Name = "INFOS_TXT_StarTilt"
        Me.INFOS_TXT_StarTilt.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarTilt.TabIndex = 2291
        Me.INFOS_TXT_StarTilt.Text = "AXIAL TILT"
        Me.INFOS_TXT_StarTilt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Label132
        ' 
        Me.Label132.AutoEllipsis = True
        Me.Label132.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label132.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Black
        Me.Label132.Location = New System.Drawing.Point(22, 675)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(336, 1)
        Me.Label132.TabIndex = 2290
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_Value_StarRotationPeriod
        ' 
        Me.INFOS_Value_StarRotationPeriod.AutoEllipsis = True
        Me.INFOS_Value_StarRotationPeriod.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarRotationPeriod.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarRotationPeriod.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarRotationPeriod.Location = New System.Drawing.Point(179, 659)
        Me.INFOS_Value_StarRotationPeriod.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_Value_StarRotationPeriod.Name = "INFOS_Value_StarRotationPeriod"
        Me.INFOS_Value_StarRotationPeriod.Size = New System.Drawing.Size(179, 16)
        Me.INFOS_Value_StarRotationPeriod.TabIndex = 2289
        Me.INFOS_Value_StarRotationPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' INFOS_TXT_StarRotationPeriod
        ' 
        Me.INFOS_TXT_StarRotationPeriod.AutoEllipsis = True
        Me.INFOS_TXT_StarRotationPeriod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarRotationPeriod.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarRotationPeriod.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarRotationPeriod.Location = New System.Drawing.Point(22, 659)
        Me.INFOS_TXT_StarRotationPeriod.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarRotationPeriod.Name = "INFOS_TXT_StarRotationPeriod"
        Me.INFOS_TXT_StarRotationPeriod.Size = New System.Drawing.Size(157, 16)
        Me.INFOS_TXT_StarRotationPeriod.TabIndex = 2288
        Me.INFOS_TXT_StarRotationPeriod.Text = "ROTATION PERIOD"
        Me.INFOS_TXT_StarRotationPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' INFOS_TXT_StarRotation
        ' 
        Me.INFOS_TXT_StarRotation.AutoEllipsis = True
        Me.INFOS_TXT_StarRotation.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarRotation.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarRotation.ForeColor = System.Drawing.Color.White
        Me.INFOS_TXT_StarRotation.Location = New System.Drawing.Point(22, 628)
        Me.INFOS_TXT_StarRotation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarRotation.Name = "INFOS_TXT_StarRotation"
        Me.INFOS_TXT_StarRotation.Size = New System.Drawing.Size(337, 20)
        Me.INFOS_TXT_StarRotation.TabIndex = 2287
        Me.INFOS_TXT_StarRotation.Text = "ROTATION CHARACTERISTICS"
        Me.INFOS_TXT_StarRotation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Label140
        ' 
        Me.Label140.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label140.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Location = New System.Drawing.Point(22, 650)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(336, 1)
        Me.Label140.TabIndex = 2286
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Label141
        ' 
        Me.Label141.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label141.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.Location = New System.Drawing.Point(22, 626)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(336, 1)
        Me.Label141.TabIndex = 2285
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Panel_StarInfo
        ' 
        Me.Panel_StarInfo.AutoScroll = True
        Me.Panel_StarInfo.BackColor = System.Drawing.Color.Black
        Me.Panel_StarInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarRings)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarRing)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarRingsLineB)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarRingsLineT)
        Me.Panel_StarInfo.Controls.Add(Me.Label127)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarName)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarTilt)
        Me.Panel_StarInfo.Controls.Add(Me.Label6)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarTilt)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_Luminosity)
        Me.Panel_StarInfo.Controls.Add(Me.Label132)
        Me.Panel_StarInfo.Controls.Add(Me.Label9)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarRotationPeriod)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_Luminosity)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarRotationPeriod)
        Me.Panel_StarInfo.Controls.Add(Me.Label10)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarRotation)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarSystem)
        Me.Panel_StarInfo.Controls.Add(Me.Label140)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_AbsMagitude)
        Me.Panel_StarInfo.Controls.Add(Me.Label141)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_AbsMagnitude)
        Me.Panel_StarInfo.Controls.Add(Me.Label87)
        Me.Panel_StarInfo.Controls.Add(Me.Label28)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarDistanceCore)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarClass)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarDistanceCore)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarClass)
        Me.Panel_StarInfo.Controls.Add(Me.Label92)
        Me.Panel_StarInfo.Controls.Add(Me.Label40)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StardistanceSol)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarDistanceLS)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StardistanceSol)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarDistanceLS)
        Me.Panel_StarInfo.Controls.Add(Me.Label96)
        Me.Panel_StarInfo.Controls.Add(Me.Label36)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarPeriapsis)
        Me.Panel_StarInfo.Controls.Add(Me.Label52)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarPeriapsis)
        Me.Panel_StarInfo.Controls.Add(Me.Label46)
        Me.Panel_StarInfo.Controls.Add(Me.Label100)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarPhysical)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarInclination)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarRadius)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarInclination)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarRadius)
        Me.Panel_StarInfo.Controls.Add(Me.Label104)
        Me.Panel_StarInfo.Controls.Add(Me.Label68)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarEccentricity)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarVolume)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarEccentricity)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarVolume)
        Me.Panel_StarInfo.Controls.Add(Me.Label113)
        Me.Panel_StarInfo.Controls.Add(Me.Label62)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarAxis)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarMass)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarAxis)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarMass)
        Me.Panel_StarInfo.Controls.Add(Me.Label118)
        Me.Panel_StarInfo.Controls.Add(Me.Label58)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarOrbitPeriod)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarTemp)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarOrbitPeriod)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarTemp)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarOrbital)
        Me.Panel_StarInfo.Controls.Add(Me.Label53)
        Me.Panel_StarInfo.Controls.Add(Me.Label123)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarGravity)
        Me.Panel_StarInfo.Controls.Add(Me.Label125)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarGravity)
        Me.Panel_StarInfo.Controls.Add(Me.Label83)
        Me.Panel_StarInfo.Controls.Add(Me.Label78)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarAge)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarDensity)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_TXT_StarAge)
        Me.Panel_StarInfo.Controls.Add(Me.INFOS_Value_StarDensity)
        Me.Panel_StarInfo.Controls.Add(Me.Label73)
        Me.Panel_StarInfo.Location = New System.Drawing.Point(12, 162)
        Me.Panel_StarInfo.Name = "Panel_StarInfo"
        Me.Panel_StarInfo.Size = New System.Drawing.Size(379, 721)
        Me.Panel_StarInfo.TabIndex = 2165
        ' 
        ' INFOS_Value_StarRings
        ' 
        Me.INFOS_Value_StarRings.BackColor = System.Drawing.Color.Black
        Me.INFOS_Value_StarRings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INFOS_Value_StarRings.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_Value_StarRings.ForeColor = System.Drawing.Color.White
        Me.INFOS_Value_StarRings.Location = New System.Drawing.Point(19, 750)
        Me.INFOS_Value_StarRings.Multiline = True
        Me.INFOS_Value_StarRings.Name = "INFOS_Value_StarRings"
        Me.INFOS_Value_StarRings.ReadOnly = True
        Me.INFOS_Value_StarRings.Size = New System.Drawing.Size(337, 78)
        Me.INFOS_Value_StarRings.TabIndex = 2222
        Me.INFOS_Value_StarRings.TabStop = False
        ' 
        ' INFOS_TXT_StarRing
        ' 
        Me.INFOS_TXT_StarRing.AutoEllipsis = True
        Me.INFOS_TXT_StarRing.BackColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarRing.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarRing.ForeColor = System.Drawing.Color.White
        Me.INFOS_TXT_StarRing.Location = New System.Drawing.Point(19, 719)
        Me.INFOS_TXT_StarRing.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarRing.Name = "INFOS_TXT_StarRing"
        Me.INFOS_TXT_StarRing.Size = New System.Drawing.Size(337, 20)
        Me.INFOS_TXT_StarRing.TabIndex = 2296
        Me.INFOS_TXT_StarRing.Text = "RING CHARACTERISTICS"
        Me.INFOS_TXT_StarRing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_TXT_StarRingsLineB
        ' 
        Me.INFOS_TXT_StarRingsLineB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarRingsLineB.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarRingsLineB.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarRingsLineB.Location = New System.Drawing.Point(19, 741)
        Me.INFOS_TXT_StarRingsLineB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarRingsLineB.Name = "INFOS_TXT_StarRingsLineB"
        Me.INFOS_TXT_StarRingsLineB.Size = New System.Drawing.Size(336, 1)
        Me.INFOS_TXT_StarRingsLineB.TabIndex = 2295
        Me.INFOS_TXT_StarRingsLineB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' INFOS_TXT_StarRingsLineT
        ' 
        Me.INFOS_TXT_StarRingsLineT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOS_TXT_StarRingsLineT.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOS_TXT_StarRingsLineT.ForeColor = System.Drawing.Color.Black
        Me.INFOS_TXT_StarRingsLineT.Location = New System.Drawing.Point(19, 717)
        Me.INFOS_TXT_StarRingsLineT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOS_TXT_StarRingsLineT.Name = "INFOS_TXT_StarRingsLineT"
        Me.INFOS_TXT_StarRingsLineT.Size = New System.Drawing.Size(336, 1)
        Me.INFOS_TXT_StarRingsLineT.TabIndex = 2294
        Me.INFOS_TXT_StarRingsLineT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Panel_PlanetInfo
        ' 
        Me.Panel_PlanetInfo.AutoScroll = True
        Me.Panel_PlanetInfo.BackColor = System.Drawing.Color.Black
        Me.Panel_PlanetInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_BTN_SignalData)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_BTN_PlanetRings2)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_BTN_PlanetComposition2)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_BTN_PlanetAtmosphere2)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetaryVolcanism)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetaryVolcanism)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label178)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label177)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetData)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label37)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetName)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetTilt)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label43)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetTilt)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetClass)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label56)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label59)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetRotationPeriod)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetClass)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetRotationPeriod)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label69)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetRotation)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetSystem)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label76)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_TXT_PlanetTerraformState)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label81)
        Me.Panel_PlanetInfo.Controls.Add(Me.INFOB_Value_PlanetTerraformState)
        Me.Panel_PlanetInfo.Controls.Add(Me.Label86)
    End Sub
End Class
