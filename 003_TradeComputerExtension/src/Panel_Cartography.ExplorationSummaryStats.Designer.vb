Partial Public Class Panel_Cartography
    Inherits Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        Me.Value_HLStarMag.Name = "Value_HLStarMag"
        Me.Value_HLStarMag.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLStarMag.TabIndex = 2275
        Me.Value_HLStarMag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLStarMag
        '
        Me.TXT_HLStarMag.AutoEllipsis = True
        Me.TXT_HLStarMag.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLStarMag.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLStarMag.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLStarMag.Location = New System.Drawing.Point(835, 160)
        Me.TXT_HLStarMag.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLStarMag.Name = "TXT_HLStarMag"
        Me.TXT_HLStarMag.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLStarMag.TabIndex = 2274
        Me.TXT_HLStarMag.Text = "STAR MAGNITUDE"
        Me.TXT_HLStarMag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label236
        '
        Me.Label236.AutoEllipsis = True
        Me.Label236.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label236.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label236.ForeColor = System.Drawing.Color.Black
        Me.Label236.Location = New System.Drawing.Point(835, 215)
        Me.Label236.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(394, 1)
        Me.Label236.TabIndex = 2273
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLStarTemp
        '
        Me.Value_HLStarTemp.AutoEllipsis = True
        Me.Value_HLStarTemp.BackColor = System.Drawing.Color.Black
        Me.Value_HLStarTemp.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLStarTemp.ForeColor = System.Drawing.Color.White
        Me.Value_HLStarTemp.Location = New System.Drawing.Point(1032, 195)
        Me.Value_HLStarTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLStarTemp.Name = "Value_HLStarTemp"
        Me.Value_HLStarTemp.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLStarTemp.TabIndex = 2272
        Me.Value_HLStarTemp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLStarTemp
        '
        Me.TXT_HLStarTemp.AutoEllipsis = True
        Me.TXT_HLStarTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLStarTemp.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLStarTemp.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLStarTemp.Location = New System.Drawing.Point(835, 195)
        Me.TXT_HLStarTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLStarTemp.Name = "TXT_HLStarTemp"
        Me.TXT_HLStarTemp.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLStarTemp.TabIndex = 2271
        Me.TXT_HLStarTemp.Text = "STAR TEMPERATURE"
        Me.TXT_HLStarTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label219
        '
        Me.Label219.AutoEllipsis = True
        Me.Label219.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label219.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label219.ForeColor = System.Drawing.Color.Black
        Me.Label219.Location = New System.Drawing.Point(835, 145)
        Me.Label219.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(394, 1)
        Me.Label219.TabIndex = 2270
        Me.Label219.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLStarAge
        '
        Me.Value_HLStarAge.AutoEllipsis = True
        Me.Value_HLStarAge.BackColor = System.Drawing.Color.Black
        Me.Value_HLStarAge.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLStarAge.ForeColor = System.Drawing.Color.White
        Me.Value_HLStarAge.Location = New System.Drawing.Point(1032, 125)
        Me.Value_HLStarAge.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLStarAge.Name = "Value_HLStarAge"
        Me.Value_HLStarAge.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLStarAge.TabIndex = 2269
        Me.Value_HLStarAge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLStarAge
        '
        Me.TXT_HLStarAge.AutoEllipsis = True
        Me.TXT_HLStarAge.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLStarAge.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLStarAge.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLStarAge.Location = New System.Drawing.Point(835, 125)
        Me.TXT_HLStarAge.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLStarAge.Name = "TXT_HLStarAge"
        Me.TXT_HLStarAge.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLStarAge.TabIndex = 2268
        Me.TXT_HLStarAge.Text = "STAR AGE"
        Me.TXT_HLStarAge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label222
        '
        Me.Label222.AutoEllipsis = True
        Me.Label222.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label222.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label222.ForeColor = System.Drawing.Color.Black
        Me.Label222.Location = New System.Drawing.Point(835, 365)
        Me.Label222.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(394, 1)
        Me.Label222.TabIndex = 2267
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLPlanetRadius
        '
        Me.Value_HLPlanetRadius.AutoEllipsis = True
        Me.Value_HLPlanetRadius.BackColor = System.Drawing.Color.Black
        Me.Value_HLPlanetRadius.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLPlanetRadius.ForeColor = System.Drawing.Color.White
        Me.Value_HLPlanetRadius.Location = New System.Drawing.Point(1032, 345)
        Me.Value_HLPlanetRadius.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLPlanetRadius.Name = "Value_HLPlanetRadius"
        Me.Value_HLPlanetRadius.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLPlanetRadius.TabIndex = 2266
        Me.Value_HLPlanetRadius.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLPlanetRadius
        '
        Me.TXT_HLPlanetRadius.AutoEllipsis = True
        Me.TXT_HLPlanetRadius.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLPlanetRadius.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLPlanetRadius.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLPlanetRadius.Location = New System.Drawing.Point(835, 345)
        Me.TXT_HLPlanetRadius.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLPlanetRadius.Name = "TXT_HLPlanetRadius"
        Me.TXT_HLPlanetRadius.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLPlanetRadius.TabIndex = 2265
        Me.TXT_HLPlanetRadius.Text = "PLANET RADIUS"
        Me.TXT_HLPlanetRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label225
        '
        Me.Label225.AutoEllipsis = True
        Me.Label225.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label225.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.ForeColor = System.Drawing.Color.Black
        Me.Label225.Location = New System.Drawing.Point(835, 75)
        Me.Label225.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(394, 1)
        Me.Label225.TabIndex = 2264
        Me.Label225.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label226
        '
        Me.Label226.AutoEllipsis = True
        Me.Label226.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label226.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.ForeColor = System.Drawing.Color.Black
        Me.Label226.Location = New System.Drawing.Point(835, 40)
        Me.Label226.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(394, 2)
        Me.Label226.TabIndex = 2263
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_HLStarStats
        '
        Me.TXT_HLStarStats.AutoEllipsis = True
        Me.TXT_HLStarStats.BackColor = System.Drawing.Color.Black
        Me.TXT_HLStarStats.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_HLStarStats.ForeColor = System.Drawing.Color.White
        Me.TXT_HLStarStats.Location = New System.Drawing.Point(835, 8)
        Me.TXT_HLStarStats.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLStarStats.Name = "TXT_HLStarStats"
        Me.TXT_HLStarStats.Size = New System.Drawing.Size(394, 34)
        Me.TXT_HLStarStats.TabIndex = 2262
        Me.TXT_HLStarStats.Text = "HIGH / LOW STAR CHARACTERISTICS"
        Me.TXT_HLStarStats.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLStarRadius
        '
        Me.Value_HLStarRadius.AutoEllipsis = True
        Me.Value_HLStarRadius.BackColor = System.Drawing.Color.Black
        Me.Value_HLStarRadius.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLStarRadius.ForeColor = System.Drawing.Color.White
        Me.Value_HLStarRadius.Location = New System.Drawing.Point(1032, 55)
        Me.Value_HLStarRadius.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLStarRadius.Name = "Value_HLStarRadius"
        Me.Value_HLStarRadius.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLStarRadius.TabIndex = 2261
        Me.Value_HLStarRadius.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLStarRadius
        '
        Me.TXT_HLStarRadius.AutoEllipsis = True
        Me.TXT_HLStarRadius.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLStarRadius.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLStarRadius.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLStarRadius.Location = New System.Drawing.Point(835, 55)
        Me.TXT_HLStarRadius.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLStarRadius.Name = "TXT_HLStarRadius"
        Me.TXT_HLStarRadius.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLStarRadius.TabIndex = 2260
        Me.TXT_HLStarRadius.Text = "STAR RADIUS"
        Me.TXT_HLStarRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Class_Pic5
        '
        Me.Class_Pic5.BackColor = System.Drawing.Color.Black
        Me.Class_Pic5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Class_Pic5.Location = New System.Drawing.Point(418, 557)
        Me.Class_Pic5.Name = "Class_Pic5"
        Me.Class_Pic5.Size = New System.Drawing.Size(54, 54)
        Me.Class_Pic5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Class_Pic5.TabIndex = 2254
        Me.Class_Pic5.TabStop = False
        '
        'Class_Pic4
        '
        Me.Class_Pic4.BackColor = System.Drawing.Color.Black
        Me.Class_Pic4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Class_Pic4.Location = New System.Drawing.Point(418, 497)
        Me.Class_Pic4.Name = "Class_Pic4"
        Me.Class_Pic4.Size = New System.Drawing.Size(54, 54)
        Me.Class_Pic4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Class_Pic4.TabIndex = 2251
        Me.Class_Pic4.TabStop = False
        '
        'Class_Pic3
        '
        Me.Class_Pic3.BackColor = System.Drawing.Color.Black
        Me.Class_Pic3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Class_Pic3.Location = New System.Drawing.Point(418, 437)
        Me.Class_Pic3.Name = "Class_Pic3"
        Me.Class_Pic3.Size = New System.Drawing.Size(54, 54)
        Me.Class_Pic3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Class_Pic3.TabIndex = 2248
        Me.Class_Pic3.TabStop = False
        '
        'Class_Pic2
        '
        Me.Class_Pic2.BackColor = System.Drawing.Color.Black
        Me.Class_Pic2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Class_Pic2.Location = New System.Drawing.Point(418, 377)
        Me.Class_Pic2.Name = "Class_Pic2"
        Me.Class_Pic2.Size = New System.Drawing.Size(54, 54)
        Me.Class_Pic2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Class_Pic2.TabIndex = 2245
        Me.Class_Pic2.TabStop = False
        '
        'SB_Classes
        '
        Me.SB_Classes.LargeChange = 1
        Me.SB_Classes.Location = New System.Drawing.Point(796, 317)
        Me.SB_Classes.Name = "SB_Classes"
        Me.SB_Classes.Size = New System.Drawing.Size(17, 293)
        Me.SB_Classes.TabIndex = 2243
        '
        'ClassBack1
        '
        Me.ClassBack1.AutoEllipsis = True
        Me.ClassBack1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassBack1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassBack1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClassBack1.Location = New System.Drawing.Point(478, 317)
        Me.ClassBack1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassBack1.Name = "ClassBack1"
        Me.ClassBack1.Size = New System.Drawing.Size(314, 54)
        Me.ClassBack1.TabIndex = 2242
        Me.ClassBack1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Class_Pic1
        '
        Me.Class_Pic1.BackColor = System.Drawing.Color.Black
        Me.Class_Pic1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Class_Pic1.Location = New System.Drawing.Point(418, 317)
        Me.Class_Pic1.Name = "Class_Pic1"
        Me.Class_Pic1.Size = New System.Drawing.Size(54, 54)
        Me.Class_Pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Class_Pic1.TabIndex = 2241
        Me.Class_Pic1.TabStop = False
        '
        'Label211
        '
        Me.Label211.AutoEllipsis = True
        Me.Label211.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label211.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label211.ForeColor = System.Drawing.Color.Black
        Me.Label211.Location = New System.Drawing.Point(419, 308)
        Me.Label211.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(394, 2)
        Me.Label211.TabIndex = 2240
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_PlanetClasses
        '
        Me.BTN_PlanetClasses.AutoEllipsis = True
        Me.BTN_PlanetClasses.BackColor = System.Drawing.Color.Black
        Me.BTN_PlanetClasses.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_PlanetClasses.ForeColor = System.Drawing.Color.White
        Me.BTN_PlanetClasses.Location = New System.Drawing.Point(616, 278)
        Me.BTN_PlanetClasses.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_PlanetClasses.Name = "BTN_PlanetClasses"
        Me.BTN_PlanetClasses.Size = New System.Drawing.Size(197, 30)
        Me.BTN_PlanetClasses.TabIndex = 2239
        Me.BTN_PlanetClasses.Text = "PLANET CLASSES"
        Me.BTN_PlanetClasses.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_StarClasses
        '
        Me.BTN_StarClasses.AutoEllipsis = True
        Me.BTN_StarClasses.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_StarClasses.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_StarClasses.ForeColor = System.Drawing.Color.Black
        Me.BTN_StarClasses.Location = New System.Drawing.Point(419, 278)
        Me.BTN_StarClasses.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_StarClasses.Name = "BTN_StarClasses"
        Me.BTN_StarClasses.Size = New System.Drawing.Size(197, 30)
        Me.BTN_StarClasses.TabIndex = 2217
        Me.BTN_StarClasses.Text = "STAR CLASSES"
        Me.BTN_StarClasses.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.AutoEllipsis = True
        Me.Label106.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label106.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(5, 610)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(394, 1)
        Me.Label106.TabIndex = 2210
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TimeSpend
        '
        Me.Value_TimeSpend.AutoEllipsis = True
        Me.Value_TimeSpend.BackColor = System.Drawing.Color.Black
        Me.Value_TimeSpend.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TimeSpend.ForeColor = System.Drawing.Color.White
        Me.Value_TimeSpend.Location = New System.Drawing.Point(202, 590)
        Me.Value_TimeSpend.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TimeSpend.Name = "Value_TimeSpend"
        Me.Value_TimeSpend.Size = New System.Drawing.Size(197, 20)
        Me.Value_TimeSpend.TabIndex = 2209
        Me.Value_TimeSpend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TimeSpend
        '
        Me.TXT_TimeSpend.AutoEllipsis = True
        Me.TXT_TimeSpend.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TimeSpend.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TimeSpend.ForeColor = System.Drawing.Color.Black
        Me.TXT_TimeSpend.Location = New System.Drawing.Point(5, 590)
        Me.TXT_TimeSpend.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TimeSpend.Name = "TXT_TimeSpend"
        Me.TXT_TimeSpend.Size = New System.Drawing.Size(197, 20)
        Me.TXT_TimeSpend.TabIndex = 2208
        Me.TXT_TimeSpend.Text = "EXPLORATION DURATION"
        Me.TXT_TimeSpend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label138
        '
        Me.Label138.AutoEllipsis = True
        Me.Label138.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label138.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.Location = New System.Drawing.Point(419, 250)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(394, 1)
        Me.Label138.TabIndex = 2207
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TotalTerra
        '
        Me.Value_TotalTerra.AutoEllipsis = True
        Me.Value_TotalTerra.BackColor = System.Drawing.Color.Black
        Me.Value_TotalTerra.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TotalTerra.ForeColor = System.Drawing.Color.White
        Me.Value_TotalTerra.Location = New System.Drawing.Point(616, 230)
        Me.Value_TotalTerra.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TotalTerra.Name = "Value_TotalTerra"
        Me.Value_TotalTerra.Size = New System.Drawing.Size(197, 20)
        Me.Value_TotalTerra.TabIndex = 2206
        Me.Value_TotalTerra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TotalTerra
        '
        Me.TXT_TotalTerra.AutoEllipsis = True
        Me.TXT_TotalTerra.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TotalTerra.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TotalTerra.ForeColor = System.Drawing.Color.Black
        Me.TXT_TotalTerra.Location = New System.Drawing.Point(419, 230)
        Me.TXT_TotalTerra.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TotalTerra.Name = "TXT_TotalTerra"
        Me.TXT_TotalTerra.Size = New System.Drawing.Size(197, 20)
        Me.TXT_TotalTerra.TabIndex = 2205
        Me.TXT_TotalTerra.Text = "TOTAL TERRAFORMABLES"
        Me.TXT_TotalTerra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label143
        '
        Me.Label143.AutoEllipsis = True
        Me.Label143.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label143.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.Black
        Me.Label143.Location = New System.Drawing.Point(5, 575)
        Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(394, 1)
        Me.Label143.TabIndex = 2204
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_EndDate
        '
        Me.Value_EndDate.AutoEllipsis = True
        Me.Value_EndDate.BackColor = System.Drawing.Color.Black
        Me.Value_EndDate.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EndDate.ForeColor = System.Drawing.Color.White
        Me.Value_EndDate.Location = New System.Drawing.Point(202, 555)
        Me.Value_EndDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_EndDate.Name = "Value_EndDate"
        Me.Value_EndDate.Size = New System.Drawing.Size(197, 20)
        Me.Value_EndDate.TabIndex = 2203
        Me.Value_EndDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_EndDate
        '
        Me.TXT_EndDate.AutoEllipsis = True
        Me.TXT_EndDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_EndDate.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_EndDate.ForeColor = System.Drawing.Color.Black
        Me.TXT_EndDate.Location = New System.Drawing.Point(5, 555)
        Me.TXT_EndDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_EndDate.Name = "TXT_EndDate"
        Me.TXT_EndDate.Size = New System.Drawing.Size(197, 20)
        Me.TXT_EndDate.TabIndex = 2202
        Me.TXT_EndDate.Text = "END DATE"
        Me.TXT_EndDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label149
        '
        Me.Label149.AutoEllipsis = True
        Me.Label149.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label149.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Location = New System.Drawing.Point(419, 215)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(394, 1)
        Me.Label149.TabIndex = 2201
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TotalStarsPlanets
        '
        Me.Value_TotalStarsPlanets.AutoEllipsis = True
        Me.Value_TotalStarsPlanets.BackColor = System.Drawing.Color.Black
        Me.Value_TotalStarsPlanets.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TotalStarsPlanets.ForeColor = System.Drawing.Color.White
        Me.Value_TotalStarsPlanets.Location = New System.Drawing.Point(616, 195)
        Me.Value_TotalStarsPlanets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TotalStarsPlanets.Name = "Value_TotalStarsPlanets"
        Me.Value_TotalStarsPlanets.Size = New System.Drawing.Size(197, 20)
        Me.Value_TotalStarsPlanets.TabIndex = 2200
        Me.Value_TotalStarsPlanets.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TotalStarsPlanets
        '
        Me.TXT_TotalStarsPlanets.AutoEllipsis = True
        Me.TXT_TotalStarsPlanets.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TotalStarsPlanets.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TotalStarsPlanets.ForeColor = System.Drawing.Color.Black
        Me.TXT_TotalStarsPlanets.Location = New System.Drawing.Point(419, 195)
        Me.TXT_TotalStarsPlanets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TotalStarsPlanets.Name = "TXT_TotalStarsPlanets"
        Me.TXT_TotalStarsPlanets.Size = New System.Drawing.Size(197, 20)
        Me.TXT_TotalStarsPlanets.TabIndex = 2199
        Me.TXT_TotalStarsPlanets.Text = "TOTAL STARS / PLANETS"
        Me.TXT_TotalStarsPlanets.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label154
        '
        Me.Label154.AutoEllipsis = True
        Me.Label154.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label154.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.Black
        Me.Label154.Location = New System.Drawing.Point(419, 180)
        Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(394, 1)
        Me.Label154.TabIndex = 2198
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_NavDetailed
        '
        Me.Value_NavDetailed.AutoEllipsis = True
        Me.Value_NavDetailed.BackColor = System.Drawing.Color.Black
        Me.Value_NavDetailed.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_NavDetailed.ForeColor = System.Drawing.Color.White
        Me.Value_NavDetailed.Location = New System.Drawing.Point(616, 160)
        Me.Value_NavDetailed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_NavDetailed.Name = "Value_NavDetailed"
        Me.Value_NavDetailed.Size = New System.Drawing.Size(197, 20)
        Me.Value_NavDetailed.TabIndex = 2197
        Me.Value_NavDetailed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_NavDetailed
        '
        Me.TXT_NavDetailed.AutoEllipsis = True
        Me.TXT_NavDetailed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_NavDetailed.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_NavDetailed.ForeColor = System.Drawing.Color.Black
        Me.TXT_NavDetailed.Location = New System.Drawing.Point(419, 160)
        Me.TXT_NavDetailed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_NavDetailed.Name = "TXT_NavDetailed"
        Me.TXT_NavDetailed.Size = New System.Drawing.Size(197, 20)
        Me.TXT_NavDetailed.TabIndex = 2196
        Me.TXT_NavDetailed.Text = "NAV BEACON DETAILED"
        Me.TXT_NavDetailed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label157
        '
        Me.Label157.AutoEllipsis = True
        Me.Label157.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label157.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.Black
        Me.Label157.Location = New System.Drawing.Point(419, 145)
        Me.Label157.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(394, 1)
        Me.Label157.TabIndex = 2195
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_NavBasic
        '
        Me.Value_NavBasic.AutoEllipsis = True
        Me.Value_NavBasic.BackColor = System.Drawing.Color.Black
        Me.Value_NavBasic.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_NavBasic.ForeColor = System.Drawing.Color.White
        Me.Value_NavBasic.Location = New System.Drawing.Point(616, 125)
        Me.Value_NavBasic.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_NavBasic.Name = "Value_NavBasic"
        Me.Value_NavBasic.Size = New System.Drawing.Size(197, 20)
        Me.Value_NavBasic.TabIndex = 2194
        Me.Value_NavBasic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_NavBasic
        '
        Me.TXT_NavBasic.AutoEllipsis = True
        Me.TXT_NavBasic.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_NavBasic.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_NavBasic.ForeColor = System.Drawing.Color.Black
        Me.TXT_NavBasic.Location = New System.Drawing.Point(419, 125)
        Me.TXT_NavBasic.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_NavBasic.Name = "TXT_NavBasic"
        Me.TXT_NavBasic.Size = New System.Drawing.Size(197, 20)
        Me.TXT_NavBasic.TabIndex = 2193
        Me.TXT_NavBasic.Text = "NAV BEACON"
        Me.TXT_NavBasic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label162
        '
        Me.Label162.AutoEllipsis = True
        Me.Label162.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label162.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.Black
        Me.Label162.Location = New System.Drawing.Point(419, 110)
        Me.Label162.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(394, 1)
        Me.Label162.TabIndex = 2192
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ScanDetailed
        '
        Me.Value_ScanDetailed.AutoEllipsis = True
        Me.Value_ScanDetailed.BackColor = System.Drawing.Color.Black
        Me.Value_ScanDetailed.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ScanDetailed.ForeColor = System.Drawing.Color.White
        Me.Value_ScanDetailed.Location = New System.Drawing.Point(616, 90)
        Me.Value_ScanDetailed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ScanDetailed.Name = "Value_ScanDetailed"
        Me.Value_ScanDetailed.Size = New System.Drawing.Size(197, 20)
        Me.Value_ScanDetailed.TabIndex = 2191
        Me.Value_ScanDetailed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ScanDetailed
        '
        Me.TXT_ScanDetailed.AutoEllipsis = True
        Me.TXT_ScanDetailed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ScanDetailed.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ScanDetailed.ForeColor = System.Drawing.Color.Black
        Me.TXT_ScanDetailed.Location = New System.Drawing.Point(419, 90)
        Me.TXT_ScanDetailed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ScanDetailed.Name = "TXT_ScanDetailed"
        Me.TXT_ScanDetailed.Size = New System.Drawing.Size(197, 20)
        Me.TXT_ScanDetailed.TabIndex = 2190
        Me.TXT_ScanDetailed.Text = "DETAILED"
        Me.TXT_ScanDetailed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label167
        '
        Me.Label167.AutoEllipsis = True
        Me.Label167.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label167.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.Location = New System.Drawing.Point(5, 540)
        Me.Label167.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(394, 1)
        Me.Label167.TabIndex = 2189
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label169
        '
        Me.Label169.AutoEllipsis = True
        Me.Label169.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label169.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.ForeColor = System.Drawing.Color.Black
        Me.Label169.Location = New System.Drawing.Point(419, 75)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(394, 1)
        Me.Label169.TabIndex = 2188
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label173
        '
        Me.Label173.AutoEllipsis = True
        Me.Label173.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label173.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.ForeColor = System.Drawing.Color.Black
        Me.Label173.Location = New System.Drawing.Point(5, 250)
        Me.Label173.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(394, 1)
        Me.Label173.TabIndex = 2186
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label174
        '
        Me.Label174.AutoEllipsis = True
        Me.Label174.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label174.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.Color.Black
        Me.Label174.Location = New System.Drawing.Point(6, 215)
        Me.Label174.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(394, 1)
        Me.Label174.TabIndex = 2185
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Efficiency
        '
        Me.Value_Efficiency.AutoEllipsis = True
        Me.Value_Efficiency.BackColor = System.Drawing.Color.Black
        Me.Value_Efficiency.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Efficiency.ForeColor = System.Drawing.Color.White
        Me.Value_Efficiency.Location = New System.Drawing.Point(202, 195)
        Me.Value_Efficiency.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Efficiency.Name = "Value_Efficiency"
        Me.Value_Efficiency.Size = New System.Drawing.Size(197, 20)
        Me.Value_Efficiency.TabIndex = 2184
        Me.Value_Efficiency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Efficiency
        '
        Me.TXT_Efficiency.AutoEllipsis = True
        Me.TXT_Efficiency.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Efficiency.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Efficiency.ForeColor = System.Drawing.Color.Black
        Me.TXT_Efficiency.Location = New System.Drawing.Point(5, 195)
        Me.TXT_Efficiency.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Efficiency.Name = "TXT_Efficiency"
        Me.TXT_Efficiency.Size = New System.Drawing.Size(197, 20)
        Me.TXT_Efficiency.TabIndex = 2183
        Me.TXT_Efficiency.Text = "TRAVEL EFFICIENCY"
        Me.TXT_Efficiency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label180
        '
        Me.Label180.AutoEllipsis = True
        Me.Label180.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label180.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.Black
        Me.Label180.Location = New System.Drawing.Point(6, 180)
        Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(394, 1)
        Me.Label180.TabIndex = 2182
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TotalProfit
        '
        Me.Value_TotalProfit.AutoEllipsis = True
        Me.Value_TotalProfit.BackColor = System.Drawing.Color.Black
        Me.Value_TotalProfit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TotalProfit.ForeColor = System.Drawing.Color.White
        Me.Value_TotalProfit.Location = New System.Drawing.Point(202, 230)
        Me.Value_TotalProfit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TotalProfit.Name = "Value_TotalProfit"
        Me.Value_TotalProfit.Size = New System.Drawing.Size(197, 20)
        Me.Value_TotalProfit.TabIndex = 2181
        Me.Value_TotalProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TotalProfit
        '
        Me.TXT_TotalProfit.AutoEllipsis = True
        Me.TXT_TotalProfit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TotalProfit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TotalProfit.ForeColor = System.Drawing.Color.Black
        Me.TXT_TotalProfit.Location = New System.Drawing.Point(5, 230)
        Me.TXT_TotalProfit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TotalProfit.Name = "TXT_TotalProfit"
        Me.TXT_TotalProfit.Size = New System.Drawing.Size(197, 20)
        Me.TXT_TotalProfit.TabIndex = 2180
        Me.TXT_TotalProfit.Text = "TOTAL PROFIT"
        Me.TXT_TotalProfit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label183
        '
        Me.Label183.AutoEllipsis = True
        Me.Label183.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label183.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ForeColor = System.Drawing.Color.Black
        Me.Label183.Location = New System.Drawing.Point(5, 145)
        Me.Label183.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(394, 1)
        Me.Label183.TabIndex = 2179
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TotalJumps
        '
        Me.Value_TotalJumps.AutoEllipsis = True
        Me.Value_TotalJumps.BackColor = System.Drawing.Color.Black
        Me.Value_TotalJumps.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TotalJumps.ForeColor = System.Drawing.Color.White
        Me.Value_TotalJumps.Location = New System.Drawing.Point(202, 90)
        Me.Value_TotalJumps.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TotalJumps.Name = "Value_TotalJumps"
        Me.Value_TotalJumps.Size = New System.Drawing.Size(197, 20)
        Me.Value_TotalJumps.TabIndex = 2178
        Me.Value_TotalJumps.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TotalJumps
        '
        Me.TXT_TotalJumps.AutoEllipsis = True
        Me.TXT_TotalJumps.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TotalJumps.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TotalJumps.ForeColor = System.Drawing.Color.Black
        Me.TXT_TotalJumps.Location = New System.Drawing.Point(5, 90)
        Me.TXT_TotalJumps.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TotalJumps.Name = "TXT_TotalJumps"
        Me.TXT_TotalJumps.Size = New System.Drawing.Size(197, 20)
        Me.TXT_TotalJumps.TabIndex = 2177
        Me.TXT_TotalJumps.Text = "TOTAL FSD JUMPS"
        Me.TXT_TotalJumps.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label188
        '
        Me.Label188.AutoEllipsis = True
        Me.Label188.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label188.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.ForeColor = System.Drawing.Color.Black
        Me.Label188.Location = New System.Drawing.Point(5, 505)
        Me.Label188.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(394, 2)
        Me.Label188.TabIndex = 2176
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_TimeStats
        '
        Me.TXT_TimeStats.AutoEllipsis = True
        Me.TXT_TimeStats.BackColor = System.Drawing.Color.Black
        Me.TXT_TimeStats.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_TimeStats.ForeColor = System.Drawing.Color.White
        Me.TXT_TimeStats.Location = New System.Drawing.Point(5, 473)
        Me.TXT_TimeStats.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TimeStats.Name = "TXT_TimeStats"
        Me.TXT_TimeStats.Size = New System.Drawing.Size(394, 34)
        Me.TXT_TimeStats.TabIndex = 2175
        Me.TXT_TimeStats.Text = "TIME STATISTICS"
        Me.TXT_TimeStats.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label190
        '
        Me.Label190.AutoEllipsis = True
        Me.Label190.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label190.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.ForeColor = System.Drawing.Color.Black
        Me.Label190.Location = New System.Drawing.Point(419, 40)
        Me.Label190.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(394, 2)
        Me.Label190.TabIndex = 2174
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_ScanStats
        '
        Me.TXT_ScanStats.AutoEllipsis = True
        Me.TXT_ScanStats.BackColor = System.Drawing.Color.Black
        Me.TXT_ScanStats.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_ScanStats.ForeColor = System.Drawing.Color.White
        Me.TXT_ScanStats.Location = New System.Drawing.Point(419, 8)
        Me.TXT_ScanStats.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ScanStats.Name = "TXT_ScanStats"
        Me.TXT_ScanStats.Size = New System.Drawing.Size(394, 34)
        Me.TXT_ScanStats.TabIndex = 2173
        Me.TXT_ScanStats.Text = "SCAN STATISTICS"
        Me.TXT_ScanStats.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label192
        '
        Me.Label192.AutoEllipsis = True
        Me.Label192.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label192.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.ForeColor = System.Drawing.Color.Black
        Me.Label192.Location = New System.Drawing.Point(5, 40)
        Me.Label192.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(394, 2)
        Me.Label192.TabIndex = 1683
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label193
        '
        Me.Label193.AutoEllipsis = True
        Me.Label193.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label193.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Black
        Me.Label193.Location = New System.Drawing.Point(5, 75)
        Me.Label193.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(394, 1)
        Me.Label193.TabIndex = 2172
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_TravelStats
        '
        Me.TXT_TravelStats.AutoEllipsis = True
        Me.TXT_TravelStats.BackColor = System.Drawing.Color.Black
        Me.TXT_TravelStats.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_TravelStats.ForeColor = System.Drawing.Color.White
        Me.TXT_TravelStats.Location = New System.Drawing.Point(5, 8)
        Me.TXT_TravelStats.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TravelStats.Name = "TXT_TravelStats"
        Me.TXT_TravelStats.Size = New System.Drawing.Size(394, 34)
        Me.TXT_TravelStats.TabIndex = 1682
        Me.TXT_TravelStats.Text = "TRAVEL STATISTICS"
        Me.TXT_TravelStats.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label197
        '
        Me.Label197.AutoEllipsis = True
        Me.Label197.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label197.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.ForeColor = System.Drawing.Color.Black
        Me.Label197.Location = New System.Drawing.Point(4, 110)
        Me.Label197.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(394, 1)
        Me.Label197.TabIndex = 2169
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StartDate
        '
        Me.Value_StartDate.AutoEllipsis = True
        Me.Value_StartDate.BackColor = System.Drawing.Color.Black
        Me.Value_StartDate.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StartDate.ForeColor = System.Drawing.Color.White
        Me.Value_StartDate.Location = New System.Drawing.Point(202, 520)
        Me.Value_StartDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_StartDate.Name = "Value_StartDate"
        Me.Value_StartDate.Size = New System.Drawing.Size(197, 20)
        Me.Value_StartDate.TabIndex = 1520
        Me.Value_StartDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_ScanBasic
        '
        Me.Value_ScanBasic.AutoEllipsis = True
        Me.Value_ScanBasic.BackColor = System.Drawing.Color.Black
        Me.Value_ScanBasic.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ScanBasic.ForeColor = System.Drawing.Color.White
        Me.Value_ScanBasic.Location = New System.Drawing.Point(616, 55)
        Me.Value_ScanBasic.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ScanBasic.Name = "Value_ScanBasic"
        Me.Value_ScanBasic.Size = New System.Drawing.Size(197, 20)
        Me.Value_ScanBasic.TabIndex = 1519
        Me.Value_ScanBasic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_StartDate
        '
        Me.TXT_StartDate.AutoEllipsis = True
        Me.TXT_StartDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StartDate.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StartDate.ForeColor = System.Drawing.Color.Black
        Me.TXT_StartDate.Location = New System.Drawing.Point(5, 520)
        Me.TXT_StartDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StartDate.Name = "TXT_StartDate"
        Me.TXT_StartDate.Size = New System.Drawing.Size(197, 20)
        Me.TXT_StartDate.TabIndex = 1505
        Me.TXT_StartDate.Text = "START DATE"
        Me.TXT_StartDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_ScanBasic
        '
        Me.TXT_ScanBasic.AutoEllipsis = True
        Me.TXT_ScanBasic.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ScanBasic.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ScanBasic.ForeColor = System.Drawing.Color.Black
        Me.TXT_ScanBasic.Location = New System.Drawing.Point(419, 55)
        Me.TXT_ScanBasic.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ScanBasic.Name = "TXT_ScanBasic"
        Me.TXT_ScanBasic.Size = New System.Drawing.Size(197, 20)
        Me.TXT_ScanBasic.TabIndex = 1504
        Me.TXT_ScanBasic.Text = "BASIC"
        Me.TXT_ScanBasic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TotalFuel
        '
        Me.Value_TotalFuel.AutoEllipsis = True
        Me.Value_TotalFuel.BackColor = System.Drawing.Color.Black
        Me.Value_TotalFuel.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TotalFuel.ForeColor = System.Drawing.Color.White
        Me.Value_TotalFuel.Location = New System.Drawing.Point(202, 160)
        Me.Value_TotalFuel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TotalFuel.Name = "Value_TotalFuel"
        Me.Value_TotalFuel.Size = New System.Drawing.Size(197, 20)
        Me.Value_TotalFuel.TabIndex = 1515
        Me.Value_TotalFuel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_TotalDistance
        '
        Me.Value_TotalDistance.AutoEllipsis = True
        Me.Value_TotalDistance.BackColor = System.Drawing.Color.Black
        Me.Value_TotalDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TotalDistance.ForeColor = System.Drawing.Color.White
        Me.Value_TotalDistance.Location = New System.Drawing.Point(202, 125)
        Me.Value_TotalDistance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TotalDistance.Name = "Value_TotalDistance"
        Me.Value_TotalDistance.Size = New System.Drawing.Size(197, 20)
        Me.Value_TotalDistance.TabIndex = 1516
        Me.Value_TotalDistance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TotalDistance
        '
        Me.TXT_TotalDistance.AutoEllipsis = True
        Me.TXT_TotalDistance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TotalDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TotalDistance.ForeColor = System.Drawing.Color.Black
        Me.TXT_TotalDistance.Location = New System.Drawing.Point(4, 125)
        Me.TXT_TotalDistance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TotalDistance.Name = "TXT_TotalDistance"
        Me.TXT_TotalDistance.Size = New System.Drawing.Size(197, 20)
        Me.TXT_TotalDistance.TabIndex = 1501
        Me.TXT_TotalDistance.Text = "TOTAL JUMP DISTANCE"
        Me.TXT_TotalDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TotalVisitedSystems
        '
        Me.Value_TotalVisitedSystems.AutoEllipsis = True
        Me.Value_TotalVisitedSystems.BackColor = System.Drawing.Color.Black
        Me.Value_TotalVisitedSystems.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TotalVisitedSystems.ForeColor = System.Drawing.Color.White
        Me.Value_TotalVisitedSystems.Location = New System.Drawing.Point(202, 55)
        Me.Value_TotalVisitedSystems.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TotalVisitedSystems.Name = "Value_TotalVisitedSystems"
        Me.Value_TotalVisitedSystems.Size = New System.Drawing.Size(197, 20)
        Me.Value_TotalVisitedSystems.TabIndex = 1517
        Me.Value_TotalVisitedSystems.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TotalVisitedSystems
        '
        Me.TXT_TotalVisitedSystems.AutoEllipsis = True
        Me.TXT_TotalVisitedSystems.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TotalVisitedSystems.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TotalVisitedSystems.ForeColor = System.Drawing.Color.Black
        Me.TXT_TotalVisitedSystems.Location = New System.Drawing.Point(5, 55)
        Me.TXT_TotalVisitedSystems.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TotalVisitedSystems.Name = "TXT_TotalVisitedSystems"
        Me.TXT_TotalVisitedSystems.Size = New System.Drawing.Size(197, 20)
        Me.TXT_TotalVisitedSystems.TabIndex = 1502
        Me.TXT_TotalVisitedSystems.Text = "TOTAL VISITED SYSTEMS"
        Me.TXT_TotalVisitedSystems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_TotalFuel
        '
        Me.TXT_TotalFuel.AutoEllipsis = True
        Me.TXT_TotalFuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TotalFuel.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TotalFuel.ForeColor = System.Drawing.Color.Black
        Me.TXT_TotalFuel.Location = New System.Drawing.Point(5, 160)
        Me.TXT_TotalFuel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TotalFuel.Name = "TXT_TotalFuel"
        Me.TXT_TotalFuel.Size = New System.Drawing.Size(197, 20)
        Me.TXT_TotalFuel.TabIndex = 1500
        Me.TXT_TotalFuel.Text = "TOTAL FUEL USED"
        Me.TXT_TotalFuel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_ExplorationCreate
        '
        Me.Panel_ExplorationCreate.BackColor = System.Drawing.Color.Black
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_UpdateExploration)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Wait_For_EDSM)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TXT_Info)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_GetRoute_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Label45)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TXT_NHRF)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_RouteEff)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TXT_RouteEff)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Export)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Import)
        Me.Panel_ExplorationCreate.Controls.Add(Me.ProgressBar1)
        Me.Panel_ExplorationCreate.Controls.Add(Me.LB_Routes)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_SelectRoute_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.SB_Waypoints)
        Me.Panel_ExplorationCreate.Controls.Add(Me.WP_ID9)
        Me.Panel_ExplorationCreate.Controls.Add(Me.WP_ID8)
        Me.Panel_ExplorationCreate.Controls.Add(Me.WP_ID7)
        Me.Panel_ExplorationCreate.Controls.Add(Me.WP_ID6)
        Me.Panel_ExplorationCreate.Controls.Add(Me.WP_ID5)
        Me.Panel_ExplorationCreate.Controls.Add(Me.WP_ID4)
        Me.Panel_ExplorationCreate.Controls.Add(Me.WP_ID3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.WP_ID2)
        Me.Panel_ExplorationCreate.Controls.Add(Me.WP_ID1)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_EndSystem_LY)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint_LY9)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint_LY8)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint_LY7)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint_LY6)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint_LY5)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint_LY4)
    End Sub

End Class
