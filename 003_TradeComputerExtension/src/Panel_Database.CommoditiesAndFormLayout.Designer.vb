Partial Class Panel_Database
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Database))
        Me.Chk_LocationType.Name = "Chk_LocationType"
        Me.Chk_LocationType.Size = New System.Drawing.Size(6, 62)
        Me.Chk_LocationType.TabIndex = 2167
        Me.Chk_LocationType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Value_LocationType.AutoEllipsis = True
        Me.Value_LocationType.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationType.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocationType.ForeColor = System.Drawing.Color.White
        Me.Value_LocationType.Location = New System.Drawing.Point(86, 232)
        Me.Value_LocationType.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_LocationType.Name = "Value_LocationType"
        Me.Value_LocationType.Size = New System.Drawing.Size(338, 31)
        Me.Value_LocationType.TabIndex = 2165
        Me.Value_LocationType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label212.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label212.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label212.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label212.Location = New System.Drawing.Point(82, 263)
        Me.Label212.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(340, 2)
        Me.Label212.TabIndex = 2166
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_LocationType.BackColor = System.Drawing.Color.Black
        Me.PIC_LocationType.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_LocationType.Location = New System.Drawing.Point(12, 203)
        Me.PIC_LocationType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_LocationType.Name = "PIC_LocationType"
        Me.PIC_LocationType.Size = New System.Drawing.Size(60, 62)
        Me.PIC_LocationType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_LocationType.TabIndex = 2164
        Me.PIC_LocationType.TabStop = False
        Me.TXT_LocationName.BackColor = System.Drawing.Color.Black
        Me.TXT_LocationName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocationName.Location = New System.Drawing.Point(86, 63)
        Me.TXT_LocationName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_LocationName.Name = "TXT_LocationName"
        Me.TXT_LocationName.Size = New System.Drawing.Size(338, 28)
        Me.TXT_LocationName.TabIndex = 2150
        Me.TXT_LocationName.Text = "LOCATION NAME"
        Me.TXT_LocationName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Chk_LocationName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_LocationName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationName.Location = New System.Drawing.Point(80, 62)
        Me.Chk_LocationName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_LocationName.Name = "Chk_LocationName"
        Me.Chk_LocationName.Size = New System.Drawing.Size(6, 62)
        Me.Chk_LocationName.TabIndex = 2149
        Me.Chk_LocationName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Value_LocationName.AutoEllipsis = True
        Me.Value_LocationName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocationName.ForeColor = System.Drawing.Color.White
        Me.Value_LocationName.Location = New System.Drawing.Point(86, 91)
        Me.Value_LocationName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_LocationName.Name = "Value_LocationName"
        Me.Value_LocationName.Size = New System.Drawing.Size(338, 31)
        Me.Value_LocationName.TabIndex = 2147
        Me.Value_LocationName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label216.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label216.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label216.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label216.Location = New System.Drawing.Point(82, 122)
        Me.Label216.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(340, 2)
        Me.Label216.TabIndex = 2148
        Me.Label216.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_LocationName.BackColor = System.Drawing.Color.Black
        Me.PIC_LocationName.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_LocationName.Location = New System.Drawing.Point(12, 62)
        Me.PIC_LocationName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_LocationName.Name = "PIC_LocationName"
        Me.PIC_LocationName.Size = New System.Drawing.Size(60, 62)
        Me.PIC_LocationName.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_LocationName.TabIndex = 2146
        Me.PIC_LocationName.TabStop = False
        Me.TXT_LocationData.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocationData.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationData.ForeColor = System.Drawing.Color.Black
        Me.TXT_LocationData.Location = New System.Drawing.Point(6, 14)
        Me.TXT_LocationData.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_LocationData.Name = "TXT_LocationData"
        Me.TXT_LocationData.Size = New System.Drawing.Size(609, 40)
        Me.TXT_LocationData.TabIndex = 1479
        Me.TXT_LocationData.Text = "LOCATION DATA"
        Me.TXT_LocationData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label218.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label218.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label218.ForeColor = System.Drawing.Color.Black
        Me.Label218.Location = New System.Drawing.Point(6, 54)
        Me.Label218.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(1218, 3)
        Me.Label218.TabIndex = 1479
        Me.Label218.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Location_PlanetCover.AutoEllipsis = True
        Me.Location_PlanetCover.BackColor = System.Drawing.Color.Black
        Me.Location_PlanetCover.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location_PlanetCover.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Location_PlanetCover.Location = New System.Drawing.Point(12, 342)
        Me.Location_PlanetCover.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Location_PlanetCover.Name = "Location_PlanetCover"
        Me.Location_PlanetCover.Size = New System.Drawing.Size(588, 138)
        Me.Location_PlanetCover.TabIndex = 2267
        Me.Location_PlanetCover.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FRM_Commodities.BackColor = System.Drawing.Color.Black
        Me.FRM_Commodities.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Commodities.Controls.Add(Me.TXT_CommoditySPA)
        Me.FRM_Commodities.Controls.Add(Me.Chk_CommoditySPA)
        Me.FRM_Commodities.Controls.Add(Me.Value_CommoditySPA)
        Me.FRM_Commodities.Controls.Add(Me.Label195)
        Me.FRM_Commodities.Controls.Add(Me.PIC_CommoditySPA)
        Me.FRM_Commodities.Controls.Add(Me.TXT_CommodityRUS)
        Me.FRM_Commodities.Controls.Add(Me.Chk_CommodityRUS)
        Me.FRM_Commodities.Controls.Add(Me.Value_CommodityRUS)
        Me.FRM_Commodities.Controls.Add(Me.Label191)
        Me.FRM_Commodities.Controls.Add(Me.PIC_CommodityRUS)
        Me.FRM_Commodities.Controls.Add(Me.TXT_CommodityFRA)
        Me.FRM_Commodities.Controls.Add(Me.Chk_CommodityFRA)
        Me.FRM_Commodities.Controls.Add(Me.Value_CommodityFRA)
        Me.FRM_Commodities.Controls.Add(Me.Label187)
        Me.FRM_Commodities.Controls.Add(Me.PIC_CommodityFRA)
        Me.FRM_Commodities.Controls.Add(Me.TXT_CommodityGER)
        Me.FRM_Commodities.Controls.Add(Me.Chk_CommodityGER)
        Me.FRM_Commodities.Controls.Add(Me.Value_CommodityGER)
        Me.FRM_Commodities.Controls.Add(Me.Label174)
        Me.FRM_Commodities.Controls.Add(Me.PIC_CommodityGER)
        Me.FRM_Commodities.Controls.Add(Me.TXT_CommodityCategory)
        Me.FRM_Commodities.Controls.Add(Me.Chk_CommodityCategory)
        Me.FRM_Commodities.Controls.Add(Me.Value_CommodityCategory)
        Me.FRM_Commodities.Controls.Add(Me.Label221)
        Me.FRM_Commodities.Controls.Add(Me.PIC_CommodityCategory)
        Me.FRM_Commodities.Controls.Add(Me.TXT_Translations)
        Me.FRM_Commodities.Controls.Add(Me.TXT_CommodityFrontierID)
        Me.FRM_Commodities.Controls.Add(Me.Chk_CommodityFrontierID)
        Me.FRM_Commodities.Controls.Add(Me.Value_CommodityFrontierID)
        Me.FRM_Commodities.Controls.Add(Me.Label226)
        Me.FRM_Commodities.Controls.Add(Me.PIC_CommodityFrontierID)
        Me.FRM_Commodities.Controls.Add(Me.TXT_CommodityAverage)
        Me.FRM_Commodities.Controls.Add(Me.Chk_CommodityAverage)
        Me.FRM_Commodities.Controls.Add(Me.Value_CommodityAverage)
        Me.FRM_Commodities.Controls.Add(Me.Label230)
        Me.FRM_Commodities.Controls.Add(Me.PIC_CommodityAverage)
        Me.FRM_Commodities.Controls.Add(Me.TXT_CommodityName)
        Me.FRM_Commodities.Controls.Add(Me.Chk_CommodityName)
        Me.FRM_Commodities.Controls.Add(Me.Value_CommodityName)
        Me.FRM_Commodities.Controls.Add(Me.Label234)
        Me.FRM_Commodities.Controls.Add(Me.PIC_CommodityName)
        Me.FRM_Commodities.Controls.Add(Me.TXT_CommodityData)
        Me.FRM_Commodities.Controls.Add(Me.Label236)
        Me.FRM_Commodities.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Commodities.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Commodities.Location = New System.Drawing.Point(18, 183)
        Me.FRM_Commodities.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Commodities.Name = "FRM_Commodities"
        Me.FRM_Commodities.Size = New System.Drawing.Size(1240, 497)
        Me.FRM_Commodities.TabIndex = 2166
        Me.TXT_CommoditySPA.BackColor = System.Drawing.Color.Black
        Me.TXT_CommoditySPA.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CommoditySPA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CommoditySPA.Location = New System.Drawing.Point(710, 275)
        Me.TXT_CommoditySPA.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CommoditySPA.Name = "TXT_CommoditySPA"
        Me.TXT_CommoditySPA.Size = New System.Drawing.Size(514, 28)
        Me.TXT_CommoditySPA.TabIndex = 2269
        Me.TXT_CommoditySPA.Text = "SPANISH TRANSLATION"
        Me.TXT_CommoditySPA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Chk_CommoditySPA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommoditySPA.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CommoditySPA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommoditySPA.Location = New System.Drawing.Point(704, 274)
        Me.Chk_CommoditySPA.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_CommoditySPA.Name = "Chk_CommoditySPA"
        Me.Chk_CommoditySPA.Size = New System.Drawing.Size(6, 62)
        Me.Chk_CommoditySPA.TabIndex = 2268
        Me.Chk_CommoditySPA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Value_CommoditySPA.AutoEllipsis = True
        Me.Value_CommoditySPA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CommoditySPA.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CommoditySPA.ForeColor = System.Drawing.Color.White
        Me.Value_CommoditySPA.Location = New System.Drawing.Point(710, 303)
        Me.Value_CommoditySPA.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CommoditySPA.Name = "Value_CommoditySPA"
        Me.Value_CommoditySPA.Size = New System.Drawing.Size(514, 31)
        Me.Value_CommoditySPA.TabIndex = 2266
        Me.Value_CommoditySPA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label195.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label195.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label195.Location = New System.Drawing.Point(706, 334)
        Me.Label195.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(518, 2)
        Me.Label195.TabIndex = 2267
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CommoditySPA.BackColor = System.Drawing.Color.Black
        Me.PIC_CommoditySPA.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_CommoditySPA.Image = CType(resources.GetObject("PIC_CommoditySPA.Image"), System.Drawing.Image)
        Me.PIC_CommoditySPA.Location = New System.Drawing.Point(636, 274)
        Me.PIC_CommoditySPA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CommoditySPA.Name = "PIC_CommoditySPA"
        Me.PIC_CommoditySPA.Size = New System.Drawing.Size(60, 62)
        Me.PIC_CommoditySPA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CommoditySPA.TabIndex = 2265
        Me.PIC_CommoditySPA.TabStop = False
        Me.TXT_CommodityRUS.BackColor = System.Drawing.Color.Black
        Me.TXT_CommodityRUS.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CommodityRUS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CommodityRUS.Location = New System.Drawing.Point(710, 205)
        Me.TXT_CommodityRUS.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CommodityRUS.Name = "TXT_CommodityRUS"
        Me.TXT_CommodityRUS.Size = New System.Drawing.Size(514, 28)
        Me.TXT_CommodityRUS.TabIndex = 2264
        Me.TXT_CommodityRUS.Text = "RUSSIAN TRANSLATION"
        Me.TXT_CommodityRUS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Chk_CommodityRUS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityRUS.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CommodityRUS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityRUS.Location = New System.Drawing.Point(704, 203)
        Me.Chk_CommodityRUS.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_CommodityRUS.Name = "Chk_CommodityRUS"
        Me.Chk_CommodityRUS.Size = New System.Drawing.Size(6, 62)
        Me.Chk_CommodityRUS.TabIndex = 2263
        Me.Chk_CommodityRUS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Value_CommodityRUS.AutoEllipsis = True
        Me.Value_CommodityRUS.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CommodityRUS.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CommodityRUS.ForeColor = System.Drawing.Color.White
        Me.Value_CommodityRUS.Location = New System.Drawing.Point(710, 232)
        Me.Value_CommodityRUS.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CommodityRUS.Name = "Value_CommodityRUS"
        Me.Value_CommodityRUS.Size = New System.Drawing.Size(514, 31)
        Me.Value_CommodityRUS.TabIndex = 2261
        Me.Value_CommodityRUS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label191.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label191.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label191.Location = New System.Drawing.Point(706, 263)
        Me.Label191.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(518, 2)
        Me.Label191.TabIndex = 2262
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CommodityRUS.BackColor = System.Drawing.Color.Black
        Me.PIC_CommodityRUS.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_CommodityRUS.Image = CType(resources.GetObject("PIC_CommodityRUS.Image"), System.Drawing.Image)
        Me.PIC_CommodityRUS.Location = New System.Drawing.Point(636, 203)
        Me.PIC_CommodityRUS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CommodityRUS.Name = "PIC_CommodityRUS"
        Me.PIC_CommodityRUS.Size = New System.Drawing.Size(60, 62)
        Me.PIC_CommodityRUS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CommodityRUS.TabIndex = 2260
        Me.PIC_CommodityRUS.TabStop = False
        Me.TXT_CommodityFRA.BackColor = System.Drawing.Color.Black
        Me.TXT_CommodityFRA.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CommodityFRA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CommodityFRA.Location = New System.Drawing.Point(710, 134)
        Me.TXT_CommodityFRA.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CommodityFRA.Name = "TXT_CommodityFRA"
        Me.TXT_CommodityFRA.Size = New System.Drawing.Size(514, 28)
        Me.TXT_CommodityFRA.TabIndex = 2259
        Me.TXT_CommodityFRA.Text = "FRENCH TRANSLATION"
        Me.TXT_CommodityFRA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Chk_CommodityFRA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityFRA.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CommodityFRA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityFRA.Location = New System.Drawing.Point(704, 132)
        Me.Chk_CommodityFRA.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_CommodityFRA.Name = "Chk_CommodityFRA"
        Me.Chk_CommodityFRA.Size = New System.Drawing.Size(6, 62)
        Me.Chk_CommodityFRA.TabIndex = 2258
        Me.Chk_CommodityFRA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Value_CommodityFRA.AutoEllipsis = True
        Me.Value_CommodityFRA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CommodityFRA.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CommodityFRA.ForeColor = System.Drawing.Color.White
        Me.Value_CommodityFRA.Location = New System.Drawing.Point(710, 162)
        Me.Value_CommodityFRA.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CommodityFRA.Name = "Value_CommodityFRA"
        Me.Value_CommodityFRA.Size = New System.Drawing.Size(514, 31)
        Me.Value_CommodityFRA.TabIndex = 2256
        Me.Value_CommodityFRA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label187.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label187.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label187.Location = New System.Drawing.Point(706, 192)
        Me.Label187.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(518, 2)
        Me.Label187.TabIndex = 2257
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CommodityFRA.BackColor = System.Drawing.Color.Black
        Me.PIC_CommodityFRA.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_CommodityFRA.Image = CType(resources.GetObject("PIC_CommodityFRA.Image"), System.Drawing.Image)
        Me.PIC_CommodityFRA.Location = New System.Drawing.Point(636, 132)
        Me.PIC_CommodityFRA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CommodityFRA.Name = "PIC_CommodityFRA"
        Me.PIC_CommodityFRA.Size = New System.Drawing.Size(60, 62)
        Me.PIC_CommodityFRA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CommodityFRA.TabIndex = 2255
        Me.PIC_CommodityFRA.TabStop = False
        Me.TXT_CommodityGER.BackColor = System.Drawing.Color.Black
        Me.TXT_CommodityGER.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CommodityGER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CommodityGER.Location = New System.Drawing.Point(710, 63)
        Me.TXT_CommodityGER.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CommodityGER.Name = "TXT_CommodityGER"
        Me.TXT_CommodityGER.Size = New System.Drawing.Size(514, 28)
        Me.TXT_CommodityGER.TabIndex = 2254
        Me.TXT_CommodityGER.Text = "GERMAN TRANSLATION"
        Me.TXT_CommodityGER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Chk_CommodityGER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityGER.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CommodityGER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityGER.Location = New System.Drawing.Point(704, 62)
        Me.Chk_CommodityGER.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_CommodityGER.Name = "Chk_CommodityGER"
        Me.Chk_CommodityGER.Size = New System.Drawing.Size(6, 62)
        Me.Chk_CommodityGER.TabIndex = 2253
        Me.Chk_CommodityGER.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Value_CommodityGER.AutoEllipsis = True
        Me.Value_CommodityGER.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CommodityGER.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CommodityGER.ForeColor = System.Drawing.Color.White
        Me.Value_CommodityGER.Location = New System.Drawing.Point(710, 91)
        Me.Value_CommodityGER.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CommodityGER.Name = "Value_CommodityGER"
        Me.Value_CommodityGER.Size = New System.Drawing.Size(514, 31)
        Me.Value_CommodityGER.TabIndex = 2251
        Me.Value_CommodityGER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label174.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label174.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label174.Location = New System.Drawing.Point(706, 122)
        Me.Label174.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(518, 2)
        Me.Label174.TabIndex = 2252
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CommodityGER.BackColor = System.Drawing.Color.Black
        Me.PIC_CommodityGER.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_CommodityGER.Image = CType(resources.GetObject("PIC_CommodityGER.Image"), System.Drawing.Image)
        Me.PIC_CommodityGER.Location = New System.Drawing.Point(636, 62)
        Me.PIC_CommodityGER.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CommodityGER.Name = "PIC_CommodityGER"
        Me.PIC_CommodityGER.Size = New System.Drawing.Size(60, 62)
        Me.PIC_CommodityGER.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CommodityGER.TabIndex = 2250
        Me.PIC_CommodityGER.TabStop = False
        Me.TXT_CommodityCategory.BackColor = System.Drawing.Color.Black
        Me.TXT_CommodityCategory.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CommodityCategory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CommodityCategory.Location = New System.Drawing.Point(86, 134)
        Me.TXT_CommodityCategory.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CommodityCategory.Name = "TXT_CommodityCategory"
        Me.TXT_CommodityCategory.Size = New System.Drawing.Size(514, 28)
        Me.TXT_CommodityCategory.TabIndex = 2219
        Me.TXT_CommodityCategory.Text = "CATEGORY TYPE"
        Me.TXT_CommodityCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Chk_CommodityCategory.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityCategory.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CommodityCategory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityCategory.Location = New System.Drawing.Point(80, 132)
        Me.Chk_CommodityCategory.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_CommodityCategory.Name = "Chk_CommodityCategory"
        Me.Chk_CommodityCategory.Size = New System.Drawing.Size(6, 62)
        Me.Chk_CommodityCategory.TabIndex = 2218
        Me.Chk_CommodityCategory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Value_CommodityCategory.AutoEllipsis = True
        Me.Value_CommodityCategory.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CommodityCategory.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CommodityCategory.ForeColor = System.Drawing.Color.White
        Me.Value_CommodityCategory.Location = New System.Drawing.Point(86, 162)
        Me.Value_CommodityCategory.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CommodityCategory.Name = "Value_CommodityCategory"
        Me.Value_CommodityCategory.Size = New System.Drawing.Size(514, 31)
        Me.Value_CommodityCategory.TabIndex = 2216
        Me.Value_CommodityCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label221.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label221.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label221.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label221.Location = New System.Drawing.Point(82, 192)
        Me.Label221.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(518, 2)
        Me.Label221.TabIndex = 2217
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CommodityCategory.BackColor = System.Drawing.Color.Black
        Me.PIC_CommodityCategory.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_CommodityCategory.Image = My.Resources.Resources.Service_Shipyard
        Me.PIC_CommodityCategory.Location = New System.Drawing.Point(12, 132)
        Me.PIC_CommodityCategory.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CommodityCategory.Name = "PIC_CommodityCategory"
        Me.PIC_CommodityCategory.Size = New System.Drawing.Size(60, 62)
        Me.PIC_CommodityCategory.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CommodityCategory.TabIndex = 2215
        Me.PIC_CommodityCategory.TabStop = False
        Me.TXT_Translations.BackColor = System.Drawing.Color.Black
        Me.TXT_Translations.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Translations.ForeColor = System.Drawing.Color.White
        Me.TXT_Translations.Location = New System.Drawing.Point(615, 14)
        Me.TXT_Translations.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Translations.Name = "TXT_Translations"
        Me.TXT_Translations.Size = New System.Drawing.Size(609, 40)
        Me.TXT_Translations.TabIndex = 2214
        Me.TXT_Translations.Text = "TRANSLATIONS"
        Me.TXT_Translations.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TXT_CommodityFrontierID.BackColor = System.Drawing.Color.Black
        Me.TXT_CommodityFrontierID.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CommodityFrontierID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CommodityFrontierID.Location = New System.Drawing.Point(86, 275)
        Me.TXT_CommodityFrontierID.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CommodityFrontierID.Name = "TXT_CommodityFrontierID"
        Me.TXT_CommodityFrontierID.Size = New System.Drawing.Size(514, 28)
        Me.TXT_CommodityFrontierID.TabIndex = 2173
        Me.TXT_CommodityFrontierID.Text = "FRONTIER REFERRENCE ID"
        Me.TXT_CommodityFrontierID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Chk_CommodityFrontierID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityFrontierID.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CommodityFrontierID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityFrontierID.Location = New System.Drawing.Point(80, 274)
        Me.Chk_CommodityFrontierID.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_CommodityFrontierID.Name = "Chk_CommodityFrontierID"
        Me.Chk_CommodityFrontierID.Size = New System.Drawing.Size(6, 62)
        Me.Chk_CommodityFrontierID.TabIndex = 2172
        Me.Chk_CommodityFrontierID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Value_CommodityFrontierID.AutoEllipsis = True
        Me.Value_CommodityFrontierID.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CommodityFrontierID.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CommodityFrontierID.ForeColor = System.Drawing.Color.White
        Me.Value_CommodityFrontierID.Location = New System.Drawing.Point(86, 303)
        Me.Value_CommodityFrontierID.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CommodityFrontierID.Name = "Value_CommodityFrontierID"
        Me.Value_CommodityFrontierID.Size = New System.Drawing.Size(514, 31)
        Me.Value_CommodityFrontierID.TabIndex = 2170
        Me.Value_CommodityFrontierID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label226.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label226.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label226.Location = New System.Drawing.Point(82, 334)
        Me.Label226.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(518, 2)
        Me.Label226.TabIndex = 2171
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CommodityFrontierID.BackColor = System.Drawing.Color.Black
        Me.PIC_CommodityFrontierID.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_CommodityFrontierID.Image = My.Resources.Resources.Settings_off
        Me.PIC_CommodityFrontierID.Location = New System.Drawing.Point(12, 274)
        Me.PIC_CommodityFrontierID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CommodityFrontierID.Name = "PIC_CommodityFrontierID"
        Me.PIC_CommodityFrontierID.Size = New System.Drawing.Size(60, 62)
        Me.PIC_CommodityFrontierID.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CommodityFrontierID.TabIndex = 2169
        Me.PIC_CommodityFrontierID.TabStop = False
        Me.TXT_CommodityAverage.BackColor = System.Drawing.Color.Black
        Me.TXT_CommodityAverage.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CommodityAverage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CommodityAverage.Location = New System.Drawing.Point(86, 205)
        Me.TXT_CommodityAverage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CommodityAverage.Name = "TXT_CommodityAverage"
        Me.TXT_CommodityAverage.Size = New System.Drawing.Size(514, 28)
        Me.TXT_CommodityAverage.TabIndex = 2168
        Me.TXT_CommodityAverage.Text = "AVERAGE PRICE"
        Me.TXT_CommodityAverage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Chk_CommodityAverage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityAverage.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CommodityAverage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityAverage.Location = New System.Drawing.Point(80, 203)
        Me.Chk_CommodityAverage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_CommodityAverage.Name = "Chk_CommodityAverage"
        Me.Chk_CommodityAverage.Size = New System.Drawing.Size(6, 62)
        Me.Chk_CommodityAverage.TabIndex = 2167
        Me.Chk_CommodityAverage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Value_CommodityAverage.AutoEllipsis = True
        Me.Value_CommodityAverage.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CommodityAverage.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CommodityAverage.ForeColor = System.Drawing.Color.White
        Me.Value_CommodityAverage.Location = New System.Drawing.Point(86, 232)
        Me.Value_CommodityAverage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CommodityAverage.Name = "Value_CommodityAverage"
        Me.Value_CommodityAverage.Size = New System.Drawing.Size(514, 31)
        Me.Value_CommodityAverage.TabIndex = 2165
        Me.Value_CommodityAverage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label230.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label230.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label230.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label230.Location = New System.Drawing.Point(82, 263)
        Me.Label230.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(518, 2)
        Me.Label230.TabIndex = 2166
        Me.Label230.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CommodityAverage.BackColor = System.Drawing.Color.Black
        Me.PIC_CommodityAverage.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_CommodityAverage.Image = My.Resources.Resources.MapGlobe
        Me.PIC_CommodityAverage.Location = New System.Drawing.Point(12, 203)
        Me.PIC_CommodityAverage.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CommodityAverage.Name = "PIC_CommodityAverage"
        Me.PIC_CommodityAverage.Size = New System.Drawing.Size(60, 62)
        Me.PIC_CommodityAverage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CommodityAverage.TabIndex = 2164
        Me.PIC_CommodityAverage.TabStop = False
        Me.TXT_CommodityName.BackColor = System.Drawing.Color.Black
        Me.TXT_CommodityName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CommodityName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CommodityName.Location = New System.Drawing.Point(86, 63)
        Me.TXT_CommodityName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CommodityName.Name = "TXT_CommodityName"
        Me.TXT_CommodityName.Size = New System.Drawing.Size(514, 28)
        Me.TXT_CommodityName.TabIndex = 2150
        Me.TXT_CommodityName.Text = "COMMODITY NAME"
        Me.TXT_CommodityName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Chk_CommodityName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CommodityName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_CommodityName.Location = New System.Drawing.Point(80, 62)
        Me.Chk_CommodityName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_CommodityName.Name = "Chk_CommodityName"
        Me.Chk_CommodityName.Size = New System.Drawing.Size(6, 62)
        Me.Chk_CommodityName.TabIndex = 2149
        Me.Chk_CommodityName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Value_CommodityName.AutoEllipsis = True
        Me.Value_CommodityName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CommodityName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CommodityName.ForeColor = System.Drawing.Color.White
        Me.Value_CommodityName.Location = New System.Drawing.Point(86, 91)
        Me.Value_CommodityName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CommodityName.Name = "Value_CommodityName"
        Me.Value_CommodityName.Size = New System.Drawing.Size(514, 31)
        Me.Value_CommodityName.TabIndex = 2147
        Me.Value_CommodityName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label234.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label234.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label234.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label234.Location = New System.Drawing.Point(82, 122)
        Me.Label234.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(518, 2)
        Me.Label234.TabIndex = 2148
        Me.Label234.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CommodityName.BackColor = System.Drawing.Color.Black
        Me.PIC_CommodityName.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_CommodityName.Image = My.Resources.Resources.Commodity_off
        Me.PIC_CommodityName.Location = New System.Drawing.Point(12, 62)
        Me.PIC_CommodityName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CommodityName.Name = "PIC_CommodityName"
        Me.PIC_CommodityName.Size = New System.Drawing.Size(60, 62)
        Me.PIC_CommodityName.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CommodityName.TabIndex = 2146
        Me.PIC_CommodityName.TabStop = False
        Me.TXT_CommodityData.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CommodityData.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CommodityData.ForeColor = System.Drawing.Color.Black
        Me.TXT_CommodityData.Location = New System.Drawing.Point(6, 14)
        Me.TXT_CommodityData.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CommodityData.Name = "TXT_CommodityData"
        Me.TXT_CommodityData.Size = New System.Drawing.Size(609, 40)
        Me.TXT_CommodityData.TabIndex = 1479
        Me.TXT_CommodityData.Text = "COMMODITY DATA"
        Me.TXT_CommodityData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label236.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label236.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label236.ForeColor = System.Drawing.Color.Black
        Me.Label236.Location = New System.Drawing.Point(6, 54)
        Me.Label236.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(1218, 3)
        Me.Label236.TabIndex = 1479
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LB_Data.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.LB_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Data.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Data.ForeColor = System.Drawing.Color.White
        Me.LB_Data.FormattingEnabled = True
        Me.LB_Data.ItemHeight = 30
        Me.LB_Data.Location = New System.Drawing.Point(38, 65)
        Me.LB_Data.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LB_Data.Name = "LB_Data"
        Me.LB_Data.Size = New System.Drawing.Size(149, 32)
        Me.LB_Data.Sorted = True
        Me.LB_Data.TabIndex = 2167
        Me.LB_Data.Visible = False
        Me.TB_Data.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TB_Data.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Data.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_Data.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Data.ForeColor = System.Drawing.Color.White
        Me.TB_Data.Location = New System.Drawing.Point(38, 115)
        Me.TB_Data.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TB_Data.Name = "TB_Data"
        Me.TB_Data.Size = New System.Drawing.Size(150, 30)
        Me.TB_Data.TabIndex = 2168
        Me.TB_Data.Text = "TB_DATA"
        Me.TB_Data.Visible = False
        Me.Panel_ToolTip.AutomaticDelay = 200
        Me.SubLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SubLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubLine.ForeColor = System.Drawing.Color.Black
        Me.SubLine.Location = New System.Drawing.Point(220, 157)
        Me.SubLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SubLine.Name = "SubLine"
        Me.SubLine.Size = New System.Drawing.Size(1029, 2)
        Me.SubLine.TabIndex = 2169
        Me.SubLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_Help1.AutoEllipsis = True
        Me.TXT_Help1.BackColor = System.Drawing.Color.Black
        Me.TXT_Help1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Help1.ForeColor = System.Drawing.Color.White
        Me.TXT_Help1.Location = New System.Drawing.Point(27, 385)
        Me.TXT_Help1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Help1.Name = "TXT_Help1"
        Me.TXT_Help1.Size = New System.Drawing.Size(1214, 38)
        Me.TXT_Help1.TabIndex = 2170
        Me.TXT_Help1.Text = "ALL FIELDS, WHICH REQUIRE DATA ARE COLORED IN RED."
        Me.TXT_Help1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_Help2.AutoEllipsis = True
        Me.TXT_Help2.BackColor = System.Drawing.Color.Black
        Me.TXT_Help2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Help2.ForeColor = System.Drawing.Color.White
        Me.TXT_Help2.Location = New System.Drawing.Point(28, 446)
        Me.TXT_Help2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Help2.Name = "TXT_Help2"
        Me.TXT_Help2.Size = New System.Drawing.Size(1214, 38)
        Me.TXT_Help2.TabIndex = 2171
        Me.TXT_Help2.Text = "IT TURNS GREEN AFTER YOU HIT ENTER WHEN THE DATA IS ACCEPTED BY VELRELIN."
        Me.TXT_Help2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_Help3.AutoEllipsis = True
        Me.TXT_Help3.BackColor = System.Drawing.Color.Black
        Me.TXT_Help3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Help3.ForeColor = System.Drawing.Color.White
        Me.TXT_Help3.Location = New System.Drawing.Point(27, 508)
        Me.TXT_Help3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Help3.Name = "TXT_Help3"
        Me.TXT_Help3.Size = New System.Drawing.Size(1214, 38)
        Me.TXT_Help3.TabIndex = 2172
        Me.TXT_Help3.Text = "WHEN ALL FIELDS ARE GREEN, A SAVE BUTTON WILL SHOW UP NEXT TO THE HIDE BUTTON."
        Me.TXT_Help3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PictureDatabase.BackColor = System.Drawing.Color.Black
        Me.PictureDatabase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureDatabase.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureDatabase.Location = New System.Drawing.Point(18, 48)
        Me.PictureDatabase.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureDatabase.Name = "PictureDatabase"
        Me.PictureDatabase.Size = New System.Drawing.Size(191, 110)
        Me.PictureDatabase.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureDatabase.TabIndex = 1470
        Me.PictureDatabase.TabStop = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Purple
        Me.ClientSize = New System.Drawing.Size(1278, 700)
        Me.Controls.Add(Me.FRM_Markets)
        Me.Controls.Add(Me.FRM_MarketTypes)
        Me.Controls.Add(Me.SubLine)
        Me.Controls.Add(Me.FRM_Commodities)
        Me.Controls.Add(Me.TB_Data)
        Me.Controls.Add(Me.LB_Data)
        Me.Controls.Add(Me.BTN_Delete)
        Me.Controls.Add(Me.BTN_Modify)
        Me.Controls.Add(Me.BTN_New)
        Me.Controls.Add(Me.BTN_Commodities)
        Me.Controls.Add(Me.BTN_Locations)
        Me.Controls.Add(Me.BTN_TradeMarkets)
        Me.Controls.Add(Me.PictureDatabase)
        Me.Controls.Add(Me.MainLine)
        Me.Controls.Add(Me.BTN_StarSystems)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.BTN_Save)
        Me.Controls.Add(Me.Panel_Info)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.FRM_Notes)
        Me.Controls.Add(Me.TXT_Help3)
        Me.Controls.Add(Me.TXT_Help2)
        Me.Controls.Add(Me.TXT_Help1)
        Me.Controls.Add(Me.Options_Border)
        Me.Controls.Add(Me.FRM_Locations)
        Me.Controls.Add(Me.FRM_StarSystems)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Panel_Database"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "852; 455"
        Me.Text = "DATABASE PANEL"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Purple
        Me.FRM_StarSystems.ResumeLayout(False)
        CType(Me.PIC_SystemSecurity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_SystemEconomy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_SystemGov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_SystemState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_SystemFaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_SystemAllegiance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Power, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Population, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_StarClass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Cartography, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Coordinates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_StarSystem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Markets.ResumeLayout(False)
        CType(Me.PIC_MBroker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_TBroker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Broker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_BlackMarket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Shipyard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Outiftting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Rearm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Repair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Refuel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_MarketServices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_MarketEconomy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_MarketLatLng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_MarketSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_MarketRare, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_MarketGov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_MarketState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_MarketFaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_MarketAllegiance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_MarketPlanet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_MarketType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_MarketName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_MarketTypes.ResumeLayout(False)
        CType(Me.IMG23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Locations.ResumeLayout(False)
        Me.FRM_Locations.PerformLayout()
        CType(Me.BTN_ActualLat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_ActualLong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_ActualRadius, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_ActualPlanet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_ActualSector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_ActualSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_LocationRadius, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_LocationLatLng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_LocationSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_LocationPlanet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_LocationType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_LocationName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Commodities.ResumeLayout(False)
        CType(Me.PIC_CommoditySPA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CommodityRUS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CommodityFRA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CommodityGER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CommodityCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CommodityFrontierID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CommodityAverage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_CommodityName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureDatabase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
