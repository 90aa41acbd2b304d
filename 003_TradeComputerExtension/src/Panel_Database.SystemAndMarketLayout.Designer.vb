Partial Class Panel_Database
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Chk_SystemFaction.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_SystemFaction.ForeColor = System.Drawing.Color.Black
        Chk_SystemFaction.Location = New System.Drawing.Point(704, 132)
        Chk_SystemFaction.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_SystemFaction.Name = "Chk_SystemFaction"
        Chk_SystemFaction.Size = New System.Drawing.Size(6, 62)
        Chk_SystemFaction.TabIndex = 2192
        Chk_SystemFaction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemFaction
        '
        Value_SystemFaction.AutoEllipsis = True
        Value_SystemFaction.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_SystemFaction.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_SystemFaction.ForeColor = System.Drawing.Color.White
        Value_SystemFaction.Location = New System.Drawing.Point(710, 162)
        Value_SystemFaction.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_SystemFaction.Name = "Value_SystemFaction"
        Value_SystemFaction.Size = New System.Drawing.Size(514, 31)
        Value_SystemFaction.TabIndex = 2190
        Value_SystemFaction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label54.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label54.ForeColor = System.Drawing.Color.Black
        Label54.Location = New System.Drawing.Point(706, 192)
        Label54.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(516, 2)
        Label54.TabIndex = 2191
        Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_SystemFaction
        '
        PIC_SystemFaction.BackColor = System.Drawing.Color.Black
        PIC_SystemFaction.Cursor = System.Windows.Forms.Cursors.Default
        PIC_SystemFaction.Location = New System.Drawing.Point(636, 132)
        PIC_SystemFaction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_SystemFaction.Name = "PIC_SystemFaction"
        PIC_SystemFaction.Size = New System.Drawing.Size(60, 62)
        PIC_SystemFaction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_SystemFaction.TabIndex = 2189
        PIC_SystemFaction.TabStop = False
        '
        'TXT_SystemAllegiance
        '
        TXT_SystemAllegiance.BackColor = System.Drawing.Color.Black
        TXT_SystemAllegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_SystemAllegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_SystemAllegiance.Location = New System.Drawing.Point(710, 63)
        TXT_SystemAllegiance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_SystemAllegiance.Name = "TXT_SystemAllegiance"
        TXT_SystemAllegiance.Size = New System.Drawing.Size(514, 28)
        TXT_SystemAllegiance.TabIndex = 2188
        TXT_SystemAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_SystemAllegiance
        '
        Chk_SystemAllegiance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_SystemAllegiance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_SystemAllegiance.ForeColor = System.Drawing.Color.Black
        Chk_SystemAllegiance.Location = New System.Drawing.Point(704, 62)
        Chk_SystemAllegiance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_SystemAllegiance.Name = "Chk_SystemAllegiance"
        Chk_SystemAllegiance.Size = New System.Drawing.Size(6, 62)
        Chk_SystemAllegiance.TabIndex = 2187
        Chk_SystemAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemAllegiance
        '
        Value_SystemAllegiance.AutoEllipsis = True
        Value_SystemAllegiance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_SystemAllegiance.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_SystemAllegiance.ForeColor = System.Drawing.Color.White
        Value_SystemAllegiance.Location = New System.Drawing.Point(710, 91)
        Value_SystemAllegiance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_SystemAllegiance.Name = "Value_SystemAllegiance"
        Value_SystemAllegiance.Size = New System.Drawing.Size(514, 31)
        Value_SystemAllegiance.TabIndex = 2185
        Value_SystemAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Label58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label58.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.ForeColor = System.Drawing.Color.Black
        Label58.Location = New System.Drawing.Point(706, 122)
        Label58.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(518, 2)
        Label58.TabIndex = 2186
        Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_SystemAllegiance
        '
        PIC_SystemAllegiance.BackColor = System.Drawing.Color.Black
        PIC_SystemAllegiance.Cursor = System.Windows.Forms.Cursors.Default
        PIC_SystemAllegiance.Location = New System.Drawing.Point(636, 62)
        PIC_SystemAllegiance.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_SystemAllegiance.Name = "PIC_SystemAllegiance"
        PIC_SystemAllegiance.Size = New System.Drawing.Size(60, 62)
        PIC_SystemAllegiance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_SystemAllegiance.TabIndex = 2184
        PIC_SystemAllegiance.TabStop = False
        '
        'TXT_Power
        '
        TXT_Power.BackColor = System.Drawing.Color.Black
        TXT_Power.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_Power.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_Power.Location = New System.Drawing.Point(86, 417)
        TXT_Power.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_Power.Name = "TXT_Power"
        TXT_Power.Size = New System.Drawing.Size(514, 28)
        TXT_Power.TabIndex = 2183
        TXT_Power.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_Power
        '
        Chk_Power.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_Power.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_Power.ForeColor = System.Drawing.Color.Black
        Chk_Power.Location = New System.Drawing.Point(80, 415)
        Chk_Power.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_Power.Name = "Chk_Power"
        Chk_Power.Size = New System.Drawing.Size(6, 62)
        Chk_Power.TabIndex = 2182
        Chk_Power.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Power
        '
        Value_Power.AutoEllipsis = True
        Value_Power.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_Power.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_Power.ForeColor = System.Drawing.Color.White
        Value_Power.Location = New System.Drawing.Point(86, 445)
        Value_Power.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_Power.Name = "Value_Power"
        Value_Power.Size = New System.Drawing.Size(514, 31)
        Value_Power.TabIndex = 2180
        Value_Power.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label34.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.ForeColor = System.Drawing.Color.Black
        Label34.Location = New System.Drawing.Point(82, 475)
        Label34.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(518, 2)
        Label34.TabIndex = 2181
        Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Power
        '
        PIC_Power.BackColor = System.Drawing.Color.Black
        PIC_Power.Cursor = System.Windows.Forms.Cursors.Default
        PIC_Power.Location = New System.Drawing.Point(12, 415)
        PIC_Power.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_Power.Name = "PIC_Power"
        PIC_Power.Size = New System.Drawing.Size(60, 62)
        PIC_Power.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_Power.TabIndex = 2179
        PIC_Power.TabStop = False
        '
        'TXT_Population
        '
        TXT_Population.BackColor = System.Drawing.Color.Black
        TXT_Population.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_Population.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_Population.Location = New System.Drawing.Point(86, 346)
        TXT_Population.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_Population.Name = "TXT_Population"
        TXT_Population.Size = New System.Drawing.Size(514, 28)
        TXT_Population.TabIndex = 2178
        TXT_Population.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_Population
        '
        Chk_Population.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_Population.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_Population.ForeColor = System.Drawing.Color.Black
        Chk_Population.Location = New System.Drawing.Point(80, 345)
        Chk_Population.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_Population.Name = "Chk_Population"
        Chk_Population.Size = New System.Drawing.Size(6, 62)
        Chk_Population.TabIndex = 2177
        Chk_Population.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Population
        '
        Value_Population.AutoEllipsis = True
        Value_Population.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_Population.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_Population.ForeColor = System.Drawing.Color.White
        Value_Population.Location = New System.Drawing.Point(86, 374)
        Value_Population.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_Population.Name = "Value_Population"
        Value_Population.Size = New System.Drawing.Size(514, 31)
        Value_Population.TabIndex = 2175
        Value_Population.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label30.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.ForeColor = System.Drawing.Color.Black
        Label30.Location = New System.Drawing.Point(82, 405)
        Label30.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(518, 2)
        Label30.TabIndex = 2176
        Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Population
        '
        PIC_Population.BackColor = System.Drawing.Color.Black
        PIC_Population.Cursor = System.Windows.Forms.Cursors.Default
        PIC_Population.Location = New System.Drawing.Point(12, 345)
        PIC_Population.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_Population.Name = "PIC_Population"
        PIC_Population.Size = New System.Drawing.Size(60, 62)
        PIC_Population.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_Population.TabIndex = 2174
        PIC_Population.TabStop = False
        '
        'TXT_StarClass
        '
        TXT_StarClass.BackColor = System.Drawing.Color.Black
        TXT_StarClass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_StarClass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_StarClass.Location = New System.Drawing.Point(86, 275)
        TXT_StarClass.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_StarClass.Name = "TXT_StarClass"
        TXT_StarClass.Size = New System.Drawing.Size(514, 28)
        TXT_StarClass.TabIndex = 2173
        TXT_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_StarClass
        '
        Chk_StarClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_StarClass.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_StarClass.ForeColor = System.Drawing.Color.Black
        Chk_StarClass.Location = New System.Drawing.Point(80, 274)
        Chk_StarClass.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_StarClass.Name = "Chk_StarClass"
        Chk_StarClass.Size = New System.Drawing.Size(6, 62)
        Chk_StarClass.TabIndex = 2172
        Chk_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarClass
        '
        Value_StarClass.AutoEllipsis = True
        Value_StarClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_StarClass.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_StarClass.ForeColor = System.Drawing.Color.White
        Value_StarClass.Location = New System.Drawing.Point(86, 303)
        Value_StarClass.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_StarClass.Name = "Value_StarClass"
        Value_StarClass.Size = New System.Drawing.Size(514, 31)
        Value_StarClass.TabIndex = 2170
        Value_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label26.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label26.ForeColor = System.Drawing.Color.Black
        Label26.Location = New System.Drawing.Point(82, 334)
        Label26.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(518, 2)
        Label26.TabIndex = 2171
        Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_StarClass
        '
        PIC_StarClass.BackColor = System.Drawing.Color.Black
        PIC_StarClass.Cursor = System.Windows.Forms.Cursors.Default
        PIC_StarClass.Location = New System.Drawing.Point(12, 274)
        PIC_StarClass.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_StarClass.Name = "PIC_StarClass"
        PIC_StarClass.Size = New System.Drawing.Size(60, 62)
        PIC_StarClass.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_StarClass.TabIndex = 2169
        PIC_StarClass.TabStop = False
        '
        'TXT_Cartography
        '
        TXT_Cartography.BackColor = System.Drawing.Color.Black
        TXT_Cartography.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_Cartography.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_Cartography.Location = New System.Drawing.Point(86, 205)
        TXT_Cartography.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_Cartography.Name = "TXT_Cartography"
        TXT_Cartography.Size = New System.Drawing.Size(514, 28)
        TXT_Cartography.TabIndex = 2168
        TXT_Cartography.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_Cartography
        '
        Chk_Cartography.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_Cartography.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_Cartography.ForeColor = System.Drawing.Color.Black
        Chk_Cartography.Location = New System.Drawing.Point(80, 203)
        Chk_Cartography.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_Cartography.Name = "Chk_Cartography"
        Chk_Cartography.Size = New System.Drawing.Size(6, 62)
        Chk_Cartography.TabIndex = 2167
        Chk_Cartography.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Cartography
        '
        Value_Cartography.AutoEllipsis = True
        Value_Cartography.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_Cartography.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_Cartography.ForeColor = System.Drawing.Color.White
        Value_Cartography.Location = New System.Drawing.Point(86, 232)
        Value_Cartography.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_Cartography.Name = "Value_Cartography"
        Value_Cartography.Size = New System.Drawing.Size(514, 31)
        Value_Cartography.TabIndex = 2165
        Value_Cartography.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label22.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ForeColor = System.Drawing.Color.Black
        Label22.Location = New System.Drawing.Point(82, 263)
        Label22.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(518, 2)
        Label22.TabIndex = 2166
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Cartography
        '
        PIC_Cartography.BackColor = System.Drawing.Color.Black
        PIC_Cartography.Cursor = System.Windows.Forms.Cursors.Default
        PIC_Cartography.Location = New System.Drawing.Point(12, 203)
        PIC_Cartography.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_Cartography.Name = "PIC_Cartography"
        PIC_Cartography.Size = New System.Drawing.Size(60, 62)
        PIC_Cartography.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_Cartography.TabIndex = 2164
        PIC_Cartography.TabStop = False
        '
        'TXT_Z
        '
        TXT_Z.BackColor = System.Drawing.Color.Black
        TXT_Z.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_Z.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_Z.Location = New System.Drawing.Point(436, 134)
        TXT_Z.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_Z.Name = "TXT_Z"
        TXT_Z.Size = New System.Drawing.Size(164, 28)
        TXT_Z.TabIndex = 2163
        TXT_Z.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_Z
        '
        Chk_Z.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_Z.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_Z.ForeColor = System.Drawing.Color.Black
        Chk_Z.Location = New System.Drawing.Point(430, 132)
        Chk_Z.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_Z.Name = "Chk_Z"
        Chk_Z.Size = New System.Drawing.Size(6, 62)
        Chk_Z.TabIndex = 2162
        Chk_Z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Z
        '
        Value_Z.AutoEllipsis = True
        Value_Z.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_Z.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_Z.ForeColor = System.Drawing.Color.White
        Value_Z.Location = New System.Drawing.Point(436, 162)
        Value_Z.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_Z.Name = "Value_Z"
        Value_Z.Size = New System.Drawing.Size(164, 31)
        Value_Z.TabIndex = 2160
        Value_Z.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label18.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ForeColor = System.Drawing.Color.Black
        Label18.Location = New System.Drawing.Point(434, 192)
        Label18.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(165, 2)
        Label18.TabIndex = 2161
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Y
        '
        TXT_Y.BackColor = System.Drawing.Color.Black
        TXT_Y.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_Y.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_Y.Location = New System.Drawing.Point(261, 134)
        TXT_Y.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_Y.Name = "TXT_Y"
        TXT_Y.Size = New System.Drawing.Size(164, 28)
        TXT_Y.TabIndex = 2159
        TXT_Y.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_Y
        '
        Chk_Y.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_Y.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_Y.ForeColor = System.Drawing.Color.Black
        Chk_Y.Location = New System.Drawing.Point(255, 132)
        Chk_Y.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_Y.Name = "Chk_Y"
        Chk_Y.Size = New System.Drawing.Size(6, 62)
        Chk_Y.TabIndex = 2158
        Chk_Y.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Y
        '
        Value_Y.AutoEllipsis = True
        Value_Y.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_Y.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_Y.ForeColor = System.Drawing.Color.White
        Value_Y.Location = New System.Drawing.Point(261, 162)
        Value_Y.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_Y.Name = "Value_Y"
        Value_Y.Size = New System.Drawing.Size(164, 31)
        Value_Y.TabIndex = 2156
        Value_Y.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label14.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.Black
        Label14.Location = New System.Drawing.Point(258, 192)
        Label14.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(165, 2)
        Label14.TabIndex = 2157
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_X
        '
        TXT_X.BackColor = System.Drawing.Color.Black
        TXT_X.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_X.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_X.Location = New System.Drawing.Point(86, 134)
        TXT_X.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_X.Name = "TXT_X"
        TXT_X.Size = New System.Drawing.Size(164, 28)
        TXT_X.TabIndex = 2155
        TXT_X.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_X
        '
        Chk_X.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_X.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_X.ForeColor = System.Drawing.Color.Black
        Chk_X.Location = New System.Drawing.Point(80, 132)
        Chk_X.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_X.Name = "Chk_X"
        Chk_X.Size = New System.Drawing.Size(6, 62)
        Chk_X.TabIndex = 2154
        Chk_X.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_X
        '
        Value_X.AutoEllipsis = True
        Value_X.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_X.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_X.ForeColor = System.Drawing.Color.White
        Value_X.Location = New System.Drawing.Point(86, 162)
        Value_X.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_X.Name = "Value_X"
        Value_X.Size = New System.Drawing.Size(164, 31)
        Value_X.TabIndex = 2152
        Value_X.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label10.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.ForeColor = System.Drawing.Color.Black
        Label10.Location = New System.Drawing.Point(82, 192)
        Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(165, 2)
        Label10.TabIndex = 2153
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Coordinates
        '
        PIC_Coordinates.BackColor = System.Drawing.Color.Black
        PIC_Coordinates.Cursor = System.Windows.Forms.Cursors.Default
        PIC_Coordinates.Location = New System.Drawing.Point(12, 132)
        PIC_Coordinates.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_Coordinates.Name = "PIC_Coordinates"
        PIC_Coordinates.Size = New System.Drawing.Size(60, 62)
        PIC_Coordinates.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_Coordinates.TabIndex = 2151
        PIC_Coordinates.TabStop = False
        '
        'TXT_StarSystem
        '
        TXT_StarSystem.BackColor = System.Drawing.Color.Black
        TXT_StarSystem.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_StarSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_StarSystem.Location = New System.Drawing.Point(86, 63)
        TXT_StarSystem.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_StarSystem.Name = "TXT_StarSystem"
        TXT_StarSystem.Size = New System.Drawing.Size(514, 28)
        TXT_StarSystem.TabIndex = 2150
        TXT_StarSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_StarSystem
        '
        Chk_StarSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_StarSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_StarSystem.ForeColor = System.Drawing.Color.Black
        Chk_StarSystem.Location = New System.Drawing.Point(80, 62)
        Chk_StarSystem.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_StarSystem.Name = "Chk_StarSystem"
        Chk_StarSystem.Size = New System.Drawing.Size(6, 62)
        Chk_StarSystem.TabIndex = 2149
        Chk_StarSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarSystem
        '
        Value_StarSystem.AutoEllipsis = True
        Value_StarSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_StarSystem.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_StarSystem.ForeColor = System.Drawing.Color.White
        Value_StarSystem.Location = New System.Drawing.Point(86, 91)
        Value_StarSystem.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_StarSystem.Name = "Value_StarSystem"
        Value_StarSystem.Size = New System.Drawing.Size(514, 31)
        Value_StarSystem.TabIndex = 2147
        Value_StarSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Label104.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label104.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label104.ForeColor = System.Drawing.Color.Black
        Label104.Location = New System.Drawing.Point(82, 122)
        Label104.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label104.Name = "Label104"
        Label104.Size = New System.Drawing.Size(518, 2)
        Label104.TabIndex = 2148
        Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_StarSystem
        '
        PIC_StarSystem.BackColor = System.Drawing.Color.Black
        PIC_StarSystem.Cursor = System.Windows.Forms.Cursors.Default
        PIC_StarSystem.Location = New System.Drawing.Point(12, 62)
        PIC_StarSystem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_StarSystem.Name = "PIC_StarSystem"
        PIC_StarSystem.Size = New System.Drawing.Size(60, 62)
        PIC_StarSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_StarSystem.TabIndex = 2146
        PIC_StarSystem.TabStop = False
        '
        'BTN_SystemData
        '
        BTN_SystemData.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        BTN_SystemData.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BTN_SystemData.ForeColor = System.Drawing.Color.Black
        BTN_SystemData.Location = New System.Drawing.Point(6, 14)
        BTN_SystemData.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        BTN_SystemData.Name = "BTN_SystemData"
        BTN_SystemData.Size = New System.Drawing.Size(609, 40)
        BTN_SystemData.TabIndex = 1479
        BTN_SystemData.Text = "STAR SYSTEM DATA"
        BTN_SystemData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Black
        Label5.Location = New System.Drawing.Point(6, 54)
        Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(1218, 3)
        Label5.TabIndex = 1479
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Markets
        '
        FRM_Markets.BackColor = System.Drawing.Color.Black
        FRM_Markets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        FRM_Markets.Controls.Add(PIC_MBroker)
        FRM_Markets.Controls.Add(PIC_TBroker)
        FRM_Markets.Controls.Add(Label1)
        FRM_Markets.Controls.Add(Value_MarketRadius)
        FRM_Markets.Controls.Add(Chk_MarketRadius)
        FRM_Markets.Controls.Add(TXT_MarketRadius)
        FRM_Markets.Controls.Add(PIC_Broker)
        FRM_Markets.Controls.Add(PIC_BlackMarket)
        FRM_Markets.Controls.Add(PIC_Shipyard)
        FRM_Markets.Controls.Add(PIC_Outiftting)
        FRM_Markets.Controls.Add(PIC_Rearm)
        FRM_Markets.Controls.Add(PIC_Repair)
        FRM_Markets.Controls.Add(PIC_Refuel)
        FRM_Markets.Controls.Add(PIC_MarketServices)
        FRM_Markets.Controls.Add(Chk_MarketServices)
        FRM_Markets.Controls.Add(Label157)
        FRM_Markets.Controls.Add(Value_MarketVisits)
        FRM_Markets.Controls.Add(Chk_MarketVisits)
        FRM_Markets.Controls.Add(TXT_MarketVisits)
        FRM_Markets.Controls.Add(TXT_MarketSEco)
        FRM_Markets.Controls.Add(Label149)
        FRM_Markets.Controls.Add(Value_MarketDistance)
        FRM_Markets.Controls.Add(Chk_MarketSEco)
        FRM_Markets.Controls.Add(Chk_MarketDistance)
        FRM_Markets.Controls.Add(TXT_MarketDistance)
        FRM_Markets.Controls.Add(Value_MarketSEco)
        FRM_Markets.Controls.Add(Label145)
        FRM_Markets.Controls.Add(Value_MarketSectorID)
        FRM_Markets.Controls.Add(Label68)
        FRM_Markets.Controls.Add(Chk_MarketSectorID)
        FRM_Markets.Controls.Add(TXT_MarketSectorID)
        FRM_Markets.Controls.Add(TXT_MarketPEco)
        FRM_Markets.Controls.Add(TXT_MarketLongitude)
        FRM_Markets.Controls.Add(Chk_MarketLongitude)
        FRM_Markets.Controls.Add(Chk_MarketPEco)
        FRM_Markets.Controls.Add(Value_MarketLongitude)
        FRM_Markets.Controls.Add(Label93)
        FRM_Markets.Controls.Add(Value_MarketPEco)
        FRM_Markets.Controls.Add(TXT_MarketLatitude)
        FRM_Markets.Controls.Add(Chk_MarketLatitude)
        FRM_Markets.Controls.Add(Label156)
        FRM_Markets.Controls.Add(Value_MarketLatitude)
        FRM_Markets.Controls.Add(Label88)
        FRM_Markets.Controls.Add(PIC_MarketEconomy)
        FRM_Markets.Controls.Add(PIC_MarketLatLng)
        FRM_Markets.Controls.Add(TXT_MarketSystem)
        FRM_Markets.Controls.Add(Chk_MarketSystem)
        FRM_Markets.Controls.Add(Value_MarketSystem)
        FRM_Markets.Controls.Add(Label124)
        FRM_Markets.Controls.Add(PIC_MarketSystem)
        FRM_Markets.Controls.Add(PIC_MarketRare)
        FRM_Markets.Controls.Add(BTN_MarketNotes)
        FRM_Markets.Controls.Add(Label64)
        FRM_Markets.Controls.Add(TXT_MarketGov)
        FRM_Markets.Controls.Add(Value_MarketRare)
        FRM_Markets.Controls.Add(Chk_MarketGov)
        FRM_Markets.Controls.Add(Chk_MarketRare)
        FRM_Markets.Controls.Add(Value_MarketGov)
        FRM_Markets.Controls.Add(TXT_MarketRare)
        FRM_Markets.Controls.Add(Label72)
        FRM_Markets.Controls.Add(PIC_MarketGov)
        FRM_Markets.Controls.Add(TXT_MarketState)
        FRM_Markets.Controls.Add(Chk_MarketState)
        FRM_Markets.Controls.Add(Value_MarketState)
        FRM_Markets.Controls.Add(Label76)
        FRM_Markets.Controls.Add(PIC_MarketState)
        FRM_Markets.Controls.Add(TXT_MarketFaction)
        FRM_Markets.Controls.Add(Chk_MarketFaction)
        FRM_Markets.Controls.Add(Value_MarketFaction)
        FRM_Markets.Controls.Add(Label80)
        FRM_Markets.Controls.Add(PIC_MarketFaction)
        FRM_Markets.Controls.Add(TXT_MarketAllegiance)
        FRM_Markets.Controls.Add(Chk_MarketAllegiance)
        FRM_Markets.Controls.Add(Value_MarketAllegiance)
        FRM_Markets.Controls.Add(Label84)
        FRM_Markets.Controls.Add(PIC_MarketAllegiance)
        FRM_Markets.Controls.Add(TXT_MarketPlanet)
        FRM_Markets.Controls.Add(Chk_MarketPlanet)
        FRM_Markets.Controls.Add(Value_MarketPlanet)
        FRM_Markets.Controls.Add(Label97)
        FRM_Markets.Controls.Add(PIC_MarketPlanet)
        FRM_Markets.Controls.Add(TXT_MarketType)
        FRM_Markets.Controls.Add(Chk_MarketType)
        FRM_Markets.Controls.Add(Value_MarketType)
        FRM_Markets.Controls.Add(Label101)
        FRM_Markets.Controls.Add(PIC_MarketType)
        FRM_Markets.Controls.Add(TXT_MarketName)
        FRM_Markets.Controls.Add(Chk_MarketName)
        FRM_Markets.Controls.Add(Value_MarketName)
        FRM_Markets.Controls.Add(Label118)
        FRM_Markets.Controls.Add(PIC_MarketName)
        FRM_Markets.Controls.Add(BTN_MarketData)
        FRM_Markets.Controls.Add(Label120)
        FRM_Markets.Controls.Add(PIC_Highlight)
        FRM_Markets.Controls.Add(Market_PlanetCover)
        FRM_Markets.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FRM_Markets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FRM_Markets.Location = New System.Drawing.Point(18, 183)
        FRM_Markets.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        FRM_Markets.Name = "FRM_Markets"
        FRM_Markets.Size = New System.Drawing.Size(1240, 497)
        FRM_Markets.TabIndex = 1479
        '
        'PIC_MBroker
        '
        PIC_MBroker.BackColor = System.Drawing.Color.Black
        PIC_MBroker.Location = New System.Drawing.Point(550, 422)
        PIC_MBroker.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_MBroker.Name = "PIC_MBroker"
        PIC_MBroker.Size = New System.Drawing.Size(48, 49)
        PIC_MBroker.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_MBroker.TabIndex = 2268
        PIC_MBroker.TabStop = False
        '
        'PIC_TBroker
        '
        PIC_TBroker.BackColor = System.Drawing.Color.Black
        PIC_TBroker.Location = New System.Drawing.Point(494, 422)
        PIC_TBroker.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_TBroker.Name = "PIC_TBroker"
        PIC_TBroker.Size = New System.Drawing.Size(48, 49)
        PIC_TBroker.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_TBroker.TabIndex = 2267
        PIC_TBroker.TabStop = False
        '
        'Label1
        '
        Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label1.Location = New System.Drawing.Point(1056, 405)
        Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(165, 2)
        Label1.TabIndex = 2263
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketRadius
        '
        Value_MarketRadius.AutoEllipsis = True
        Value_MarketRadius.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_MarketRadius.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_MarketRadius.ForeColor = System.Drawing.Color.White
        Value_MarketRadius.Location = New System.Drawing.Point(1059, 374)
        Value_MarketRadius.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_MarketRadius.Name = "Value_MarketRadius"
        Value_MarketRadius.Size = New System.Drawing.Size(164, 31)
        Value_MarketRadius.TabIndex = 2262
        Value_MarketRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_MarketRadius
        '
        Chk_MarketRadius.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_MarketRadius.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_MarketRadius.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_MarketRadius.Location = New System.Drawing.Point(1053, 345)
        Chk_MarketRadius.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_MarketRadius.Name = "Chk_MarketRadius"
        Chk_MarketRadius.Size = New System.Drawing.Size(6, 62)
        Chk_MarketRadius.TabIndex = 2264
        Chk_MarketRadius.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MarketRadius
        '
        TXT_MarketRadius.AutoEllipsis = True
        TXT_MarketRadius.BackColor = System.Drawing.Color.Black
        TXT_MarketRadius.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_MarketRadius.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_MarketRadius.Location = New System.Drawing.Point(1059, 346)
        TXT_MarketRadius.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_MarketRadius.Name = "TXT_MarketRadius"
        TXT_MarketRadius.Size = New System.Drawing.Size(164, 28)
        TXT_MarketRadius.TabIndex = 2265
        TXT_MarketRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PIC_Broker
        '
        PIC_Broker.BackColor = System.Drawing.Color.Black
        PIC_Broker.Location = New System.Drawing.Point(436, 422)
        PIC_Broker.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_Broker.Name = "PIC_Broker"
        PIC_Broker.Size = New System.Drawing.Size(48, 49)
        PIC_Broker.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_Broker.TabIndex = 2260
        PIC_Broker.TabStop = False
        '
        'PIC_BlackMarket
        '
        PIC_BlackMarket.BackColor = System.Drawing.Color.Black
        PIC_BlackMarket.Location = New System.Drawing.Point(380, 422)
        PIC_BlackMarket.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_BlackMarket.Name = "PIC_BlackMarket"
        PIC_BlackMarket.Size = New System.Drawing.Size(48, 49)
        PIC_BlackMarket.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_BlackMarket.TabIndex = 2259
        PIC_BlackMarket.TabStop = False
        '
        'PIC_Shipyard
        '
        PIC_Shipyard.BackColor = System.Drawing.Color.Black
        PIC_Shipyard.Location = New System.Drawing.Point(322, 422)
        PIC_Shipyard.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_Shipyard.Name = "PIC_Shipyard"
        PIC_Shipyard.Size = New System.Drawing.Size(48, 49)
        PIC_Shipyard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_Shipyard.TabIndex = 2258
        PIC_Shipyard.TabStop = False
        '
        'PIC_Outiftting
        '
        PIC_Outiftting.BackColor = System.Drawing.Color.Black
        PIC_Outiftting.Location = New System.Drawing.Point(266, 422)
        PIC_Outiftting.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_Outiftting.Name = "PIC_Outiftting"
        PIC_Outiftting.Size = New System.Drawing.Size(48, 49)
        PIC_Outiftting.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_Outiftting.TabIndex = 2257
        PIC_Outiftting.TabStop = False
        '
        'PIC_Rearm
        '
        PIC_Rearm.BackColor = System.Drawing.Color.Black
        PIC_Rearm.Location = New System.Drawing.Point(208, 422)
        PIC_Rearm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_Rearm.Name = "PIC_Rearm"
        PIC_Rearm.Size = New System.Drawing.Size(48, 49)
        PIC_Rearm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_Rearm.TabIndex = 2256
        PIC_Rearm.TabStop = False
        '
        'PIC_Repair
        '
        PIC_Repair.BackColor = System.Drawing.Color.Black
        PIC_Repair.Location = New System.Drawing.Point(152, 422)
        PIC_Repair.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_Repair.Name = "PIC_Repair"
        PIC_Repair.Size = New System.Drawing.Size(48, 49)
        PIC_Repair.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_Repair.TabIndex = 2254
        PIC_Repair.TabStop = False
        '
        'PIC_Refuel
        '
        PIC_Refuel.BackColor = System.Drawing.Color.Black
        PIC_Refuel.Cursor = System.Windows.Forms.Cursors.Default
        PIC_Refuel.Location = New System.Drawing.Point(96, 422)
        PIC_Refuel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_Refuel.Name = "PIC_Refuel"
        PIC_Refuel.Size = New System.Drawing.Size(48, 49)
        PIC_Refuel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_Refuel.TabIndex = 2255
        PIC_Refuel.TabStop = False
        '
        'PIC_MarketServices
        '
        PIC_MarketServices.BackColor = System.Drawing.Color.Black
        PIC_MarketServices.Cursor = System.Windows.Forms.Cursors.Default
        PIC_MarketServices.Location = New System.Drawing.Point(12, 415)
        PIC_MarketServices.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PIC_MarketServices.Name = "PIC_MarketServices"
        PIC_MarketServices.Size = New System.Drawing.Size(60, 62)
        PIC_MarketServices.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PIC_MarketServices.TabIndex = 2250
        PIC_MarketServices.TabStop = False
        '
        'Chk_MarketServices
        '
        Chk_MarketServices.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_MarketServices.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_MarketServices.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_MarketServices.Location = New System.Drawing.Point(80, 415)
        Chk_MarketServices.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_MarketServices.Name = "Chk_MarketServices"
        Chk_MarketServices.Size = New System.Drawing.Size(6, 62)
        Chk_MarketServices.TabIndex = 2253
        Chk_MarketServices.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label157
        '
        Label157.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label157.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label157.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label157.Location = New System.Drawing.Point(432, 122)
        Label157.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label157.Name = "Label157"
        Label157.Size = New System.Drawing.Size(165, 2)
        Label157.TabIndex = 2247
        Label157.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketVisits
        '
        Value_MarketVisits.AutoEllipsis = True
        Value_MarketVisits.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_MarketVisits.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_MarketVisits.ForeColor = System.Drawing.Color.White
        Value_MarketVisits.Location = New System.Drawing.Point(435, 91)
        Value_MarketVisits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_MarketVisits.Name = "Value_MarketVisits"
        Value_MarketVisits.Size = New System.Drawing.Size(164, 31)
        Value_MarketVisits.TabIndex = 2246
        Value_MarketVisits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_MarketVisits
        '
        Chk_MarketVisits.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_MarketVisits.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_MarketVisits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_MarketVisits.Location = New System.Drawing.Point(429, 62)
        Chk_MarketVisits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_MarketVisits.Name = "Chk_MarketVisits"
        Chk_MarketVisits.Size = New System.Drawing.Size(6, 62)
        Chk_MarketVisits.TabIndex = 2248
        Chk_MarketVisits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MarketVisits
        '
        TXT_MarketVisits.AutoEllipsis = True
        TXT_MarketVisits.BackColor = System.Drawing.Color.Black
        TXT_MarketVisits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_MarketVisits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_MarketVisits.Location = New System.Drawing.Point(435, 63)
        TXT_MarketVisits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_MarketVisits.Name = "TXT_MarketVisits"
        TXT_MarketVisits.Size = New System.Drawing.Size(164, 28)
        TXT_MarketVisits.TabIndex = 2249
        TXT_MarketVisits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MarketSEco
        '
        TXT_MarketSEco.AutoEllipsis = True
        TXT_MarketSEco.BackColor = System.Drawing.Color.Black
        TXT_MarketSEco.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_MarketSEco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_MarketSEco.Location = New System.Drawing.Point(350, 275)
        TXT_MarketSEco.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_MarketSEco.Name = "TXT_MarketSEco"
        TXT_MarketSEco.Size = New System.Drawing.Size(250, 28)
        TXT_MarketSEco.TabIndex = 2245
        TXT_MarketSEco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label149
        '
        Label149.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label149.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label149.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label149.Location = New System.Drawing.Point(434, 263)
        Label149.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label149.Name = "Label149"
        Label149.Size = New System.Drawing.Size(165, 2)
        Label149.TabIndex = 2234
        Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketDistance
        '
        Value_MarketDistance.AutoEllipsis = True
        Value_MarketDistance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_MarketDistance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_MarketDistance.ForeColor = System.Drawing.Color.White
        Value_MarketDistance.Location = New System.Drawing.Point(436, 232)
        Value_MarketDistance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_MarketDistance.Name = "Value_MarketDistance"
        Value_MarketDistance.Size = New System.Drawing.Size(164, 31)
        Value_MarketDistance.TabIndex = 2233
        Value_MarketDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_MarketSEco
        '
        Chk_MarketSEco.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_MarketSEco.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_MarketSEco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_MarketSEco.Location = New System.Drawing.Point(344, 274)
        Chk_MarketSEco.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_MarketSEco.Name = "Chk_MarketSEco"
        Chk_MarketSEco.Size = New System.Drawing.Size(6, 62)
        Chk_MarketSEco.TabIndex = 2244
        Chk_MarketSEco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk_MarketDistance
        '
        Chk_MarketDistance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_MarketDistance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Chk_MarketDistance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Chk_MarketDistance.Location = New System.Drawing.Point(430, 203)
        Chk_MarketDistance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Chk_MarketDistance.Name = "Chk_MarketDistance"
        Chk_MarketDistance.Size = New System.Drawing.Size(6, 62)
        Chk_MarketDistance.TabIndex = 2235
        Chk_MarketDistance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MarketDistance
        '
        TXT_MarketDistance.AutoEllipsis = True
        TXT_MarketDistance.BackColor = System.Drawing.Color.Black
        TXT_MarketDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXT_MarketDistance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_MarketDistance.Location = New System.Drawing.Point(436, 205)
        TXT_MarketDistance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        TXT_MarketDistance.Name = "TXT_MarketDistance"
        TXT_MarketDistance.Size = New System.Drawing.Size(164, 28)
        TXT_MarketDistance.TabIndex = 2236
        TXT_MarketDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_MarketSEco
        '
        Value_MarketSEco.AutoEllipsis = True
        Value_MarketSEco.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_MarketSEco.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_MarketSEco.ForeColor = System.Drawing.Color.White
        Value_MarketSEco.Location = New System.Drawing.Point(350, 303)
        Value_MarketSEco.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_MarketSEco.Name = "Value_MarketSEco"
        Value_MarketSEco.Size = New System.Drawing.Size(250, 31)
        Value_MarketSEco.TabIndex = 2242
        Value_MarketSEco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label145
        '
        Label145.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label145.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label145.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label145.Location = New System.Drawing.Point(432, 192)
        Label145.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label145.Name = "Label145"
        Label145.Size = New System.Drawing.Size(165, 2)
        Label145.TabIndex = 2230
        Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketSectorID
        '
        Value_MarketSectorID.AutoEllipsis = True
        Value_MarketSectorID.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Value_MarketSectorID.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Value_MarketSectorID.ForeColor = System.Drawing.Color.White
        Value_MarketSectorID.Location = New System.Drawing.Point(435, 162)
        Value_MarketSectorID.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Value_MarketSectorID.Name = "Value_MarketSectorID"
        Value_MarketSectorID.Size = New System.Drawing.Size(164, 31)
        Value_MarketSectorID.TabIndex = 2229
        Value_MarketSectorID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label68.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Label68.Location = New System.Drawing.Point(346, 334)
        Label68.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Label68.Name = "Label68"
    End Sub

End Class
