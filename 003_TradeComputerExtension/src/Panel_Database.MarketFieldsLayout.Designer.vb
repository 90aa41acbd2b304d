Partial Class Panel_Database
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.Label68.Size = New System.Drawing.Size(254, 2)
        Me.Label68.TabIndex = 2243
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk_MarketSectorID
        '
        Me.Chk_MarketSectorID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketSectorID.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarketSectorID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketSectorID.Location = New System.Drawing.Point(429, 132)
        Me.Chk_MarketSectorID.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_MarketSectorID.Name = "Chk_MarketSectorID"
        Me.Chk_MarketSectorID.Size = New System.Drawing.Size(6, 62)
        Me.Chk_MarketSectorID.TabIndex = 2231
        Me.Chk_MarketSectorID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MarketSectorID
        '
        Me.TXT_MarketSectorID.AutoEllipsis = True
        Me.TXT_MarketSectorID.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketSectorID.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketSectorID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketSectorID.Location = New System.Drawing.Point(435, 134)
        Me.TXT_MarketSectorID.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketSectorID.Name = "TXT_MarketSectorID"
        Me.TXT_MarketSectorID.Size = New System.Drawing.Size(164, 28)
        Me.TXT_MarketSectorID.TabIndex = 2232
        Me.TXT_MarketSectorID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MarketPEco
        '
        Me.TXT_MarketPEco.AutoEllipsis = True
        Me.TXT_MarketPEco.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketPEco.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketPEco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketPEco.Location = New System.Drawing.Point(86, 275)
        Me.TXT_MarketPEco.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketPEco.Name = "TXT_MarketPEco"
        Me.TXT_MarketPEco.Size = New System.Drawing.Size(250, 28)
        Me.TXT_MarketPEco.TabIndex = 2241
        Me.TXT_MarketPEco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MarketLongitude
        '
        Me.TXT_MarketLongitude.AutoEllipsis = True
        Me.TXT_MarketLongitude.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketLongitude.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketLongitude.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketLongitude.Location = New System.Drawing.Point(974, 417)
        Me.TXT_MarketLongitude.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketLongitude.Name = "TXT_MarketLongitude"
        Me.TXT_MarketLongitude.Size = New System.Drawing.Size(250, 28)
        Me.TXT_MarketLongitude.TabIndex = 2228
        Me.TXT_MarketLongitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_MarketLongitude
        '
        Me.Chk_MarketLongitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketLongitude.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarketLongitude.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketLongitude.Location = New System.Drawing.Point(968, 415)
        Me.Chk_MarketLongitude.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_MarketLongitude.Name = "Chk_MarketLongitude"
        Me.Chk_MarketLongitude.Size = New System.Drawing.Size(6, 62)
        Me.Chk_MarketLongitude.TabIndex = 2227
        Me.Chk_MarketLongitude.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk_MarketPEco
        '
        Me.Chk_MarketPEco.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketPEco.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarketPEco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketPEco.Location = New System.Drawing.Point(80, 274)
        Me.Chk_MarketPEco.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_MarketPEco.Name = "Chk_MarketPEco"
        Me.Chk_MarketPEco.Size = New System.Drawing.Size(6, 62)
        Me.Chk_MarketPEco.TabIndex = 2240
        Me.Chk_MarketPEco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketLongitude
        '
        Me.Value_MarketLongitude.AutoEllipsis = True
        Me.Value_MarketLongitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_MarketLongitude.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketLongitude.ForeColor = System.Drawing.Color.White
        Me.Value_MarketLongitude.Location = New System.Drawing.Point(974, 445)
        Me.Value_MarketLongitude.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MarketLongitude.Name = "Value_MarketLongitude"
        Me.Value_MarketLongitude.Size = New System.Drawing.Size(250, 31)
        Me.Value_MarketLongitude.TabIndex = 2225
        Me.Value_MarketLongitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label93.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label93.Location = New System.Drawing.Point(970, 475)
        Me.Label93.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(254, 2)
        Me.Label93.TabIndex = 2226
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketPEco
        '
        Me.Value_MarketPEco.AutoEllipsis = True
        Me.Value_MarketPEco.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_MarketPEco.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketPEco.ForeColor = System.Drawing.Color.White
        Me.Value_MarketPEco.Location = New System.Drawing.Point(86, 303)
        Me.Value_MarketPEco.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MarketPEco.Name = "Value_MarketPEco"
        Me.Value_MarketPEco.Size = New System.Drawing.Size(250, 31)
        Me.Value_MarketPEco.TabIndex = 2238
        Me.Value_MarketPEco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MarketLatitude
        '
        Me.TXT_MarketLatitude.AutoEllipsis = True
        Me.TXT_MarketLatitude.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketLatitude.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketLatitude.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketLatitude.Location = New System.Drawing.Point(710, 417)
        Me.TXT_MarketLatitude.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketLatitude.Name = "TXT_MarketLatitude"
        Me.TXT_MarketLatitude.Size = New System.Drawing.Size(250, 28)
        Me.TXT_MarketLatitude.TabIndex = 2224
        Me.TXT_MarketLatitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_MarketLatitude
        '
        Me.Chk_MarketLatitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketLatitude.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarketLatitude.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketLatitude.Location = New System.Drawing.Point(704, 415)
        Me.Chk_MarketLatitude.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_MarketLatitude.Name = "Chk_MarketLatitude"
        Me.Chk_MarketLatitude.Size = New System.Drawing.Size(6, 62)
        Me.Chk_MarketLatitude.TabIndex = 2223
        Me.Chk_MarketLatitude.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label156
        '
        Me.Label156.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label156.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label156.Location = New System.Drawing.Point(82, 334)
        Me.Label156.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(254, 2)
        Me.Label156.TabIndex = 2239
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketLatitude
        '
        Me.Value_MarketLatitude.AutoEllipsis = True
        Me.Value_MarketLatitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_MarketLatitude.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketLatitude.ForeColor = System.Drawing.Color.White
        Me.Value_MarketLatitude.Location = New System.Drawing.Point(710, 445)
        Me.Value_MarketLatitude.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MarketLatitude.Name = "Value_MarketLatitude"
        Me.Value_MarketLatitude.Size = New System.Drawing.Size(250, 31)
        Me.Value_MarketLatitude.TabIndex = 2221
        Me.Value_MarketLatitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label88.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label88.Location = New System.Drawing.Point(706, 475)
        Me.Label88.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(254, 2)
        Me.Label88.TabIndex = 2222
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_MarketEconomy
        '
        Me.PIC_MarketEconomy.BackColor = System.Drawing.Color.Black
        Me.PIC_MarketEconomy.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_MarketEconomy.Location = New System.Drawing.Point(12, 274)
        Me.PIC_MarketEconomy.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_MarketEconomy.Name = "PIC_MarketEconomy"
        Me.PIC_MarketEconomy.Size = New System.Drawing.Size(60, 62)
        Me.PIC_MarketEconomy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_MarketEconomy.TabIndex = 2237
        Me.PIC_MarketEconomy.TabStop = False
        '
        'PIC_MarketLatLng
        '
        Me.PIC_MarketLatLng.BackColor = System.Drawing.Color.Black
        Me.PIC_MarketLatLng.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_MarketLatLng.Location = New System.Drawing.Point(636, 415)
        Me.PIC_MarketLatLng.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_MarketLatLng.Name = "PIC_MarketLatLng"
        Me.PIC_MarketLatLng.Size = New System.Drawing.Size(60, 62)
        Me.PIC_MarketLatLng.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_MarketLatLng.TabIndex = 2220
        Me.PIC_MarketLatLng.TabStop = False
        '
        'TXT_MarketSystem
        '
        Me.TXT_MarketSystem.AutoEllipsis = True
        Me.TXT_MarketSystem.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketSystem.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketSystem.Location = New System.Drawing.Point(86, 134)
        Me.TXT_MarketSystem.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketSystem.Name = "TXT_MarketSystem"
        Me.TXT_MarketSystem.Size = New System.Drawing.Size(338, 28)
        Me.TXT_MarketSystem.TabIndex = 2219
        Me.TXT_MarketSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_MarketSystem
        '
        Me.Chk_MarketSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarketSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketSystem.Location = New System.Drawing.Point(80, 132)
        Me.Chk_MarketSystem.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_MarketSystem.Name = "Chk_MarketSystem"
        Me.Chk_MarketSystem.Size = New System.Drawing.Size(6, 62)
        Me.Chk_MarketSystem.TabIndex = 2218
        Me.Chk_MarketSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketSystem
        '
        Me.Value_MarketSystem.AutoEllipsis = True
        Me.Value_MarketSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_MarketSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketSystem.ForeColor = System.Drawing.Color.White
        Me.Value_MarketSystem.Location = New System.Drawing.Point(86, 162)
        Me.Value_MarketSystem.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MarketSystem.Name = "Value_MarketSystem"
        Me.Value_MarketSystem.Size = New System.Drawing.Size(338, 31)
        Me.Value_MarketSystem.TabIndex = 2216
        Me.Value_MarketSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label124.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label124.Location = New System.Drawing.Point(82, 192)
        Me.Label124.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(340, 2)
        Me.Label124.TabIndex = 2217
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_MarketSystem
        '
        Me.PIC_MarketSystem.BackColor = System.Drawing.Color.Black
        Me.PIC_MarketSystem.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_MarketSystem.Location = New System.Drawing.Point(12, 132)
        Me.PIC_MarketSystem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_MarketSystem.Name = "PIC_MarketSystem"
        Me.PIC_MarketSystem.Size = New System.Drawing.Size(60, 62)
        Me.PIC_MarketSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_MarketSystem.TabIndex = 2215
        Me.PIC_MarketSystem.TabStop = False
        '
        'PIC_MarketRare
        '
        Me.PIC_MarketRare.BackColor = System.Drawing.Color.Black
        Me.PIC_MarketRare.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_MarketRare.Location = New System.Drawing.Point(12, 345)
        Me.PIC_MarketRare.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_MarketRare.Name = "PIC_MarketRare"
        Me.PIC_MarketRare.Size = New System.Drawing.Size(60, 62)
        Me.PIC_MarketRare.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_MarketRare.TabIndex = 2209
        Me.PIC_MarketRare.TabStop = False
        '
        'BTN_MarketNotes
        '
        Me.BTN_MarketNotes.BackColor = System.Drawing.Color.Black
        Me.BTN_MarketNotes.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MarketNotes.ForeColor = System.Drawing.Color.White
        Me.BTN_MarketNotes.Location = New System.Drawing.Point(615, 14)
        Me.BTN_MarketNotes.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_MarketNotes.Name = "BTN_MarketNotes"
        Me.BTN_MarketNotes.Size = New System.Drawing.Size(609, 40)
        Me.BTN_MarketNotes.TabIndex = 2214
        Me.BTN_MarketNotes.Text = "TRADE MARKET NOTES"
        Me.BTN_MarketNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label64.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(82, 405)
        Me.Label64.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(518, 2)
        Me.Label64.TabIndex = 2211
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MarketGov
        '
        Me.TXT_MarketGov.AutoEllipsis = True
        Me.TXT_MarketGov.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketGov.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketGov.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketGov.Location = New System.Drawing.Point(710, 275)
        Me.TXT_MarketGov.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketGov.Name = "TXT_MarketGov"
        Me.TXT_MarketGov.Size = New System.Drawing.Size(514, 28)
        Me.TXT_MarketGov.TabIndex = 2203
        Me.TXT_MarketGov.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_MarketRare
        '
        Me.Value_MarketRare.AutoEllipsis = True
        Me.Value_MarketRare.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_MarketRare.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketRare.ForeColor = System.Drawing.Color.White
        Me.Value_MarketRare.Location = New System.Drawing.Point(86, 374)
        Me.Value_MarketRare.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MarketRare.Name = "Value_MarketRare"
        Me.Value_MarketRare.Size = New System.Drawing.Size(514, 31)
        Me.Value_MarketRare.TabIndex = 2210
        Me.Value_MarketRare.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_MarketGov
        '
        Me.Chk_MarketGov.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketGov.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarketGov.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketGov.Location = New System.Drawing.Point(704, 274)
        Me.Chk_MarketGov.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_MarketGov.Name = "Chk_MarketGov"
        Me.Chk_MarketGov.Size = New System.Drawing.Size(6, 62)
        Me.Chk_MarketGov.TabIndex = 2202
        Me.Chk_MarketGov.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk_MarketRare
        '
        Me.Chk_MarketRare.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketRare.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarketRare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketRare.Location = New System.Drawing.Point(80, 345)
        Me.Chk_MarketRare.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_MarketRare.Name = "Chk_MarketRare"
        Me.Chk_MarketRare.Size = New System.Drawing.Size(6, 62)
        Me.Chk_MarketRare.TabIndex = 2212
        Me.Chk_MarketRare.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketGov
        '
        Me.Value_MarketGov.AutoEllipsis = True
        Me.Value_MarketGov.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_MarketGov.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketGov.ForeColor = System.Drawing.Color.White
        Me.Value_MarketGov.Location = New System.Drawing.Point(710, 303)
        Me.Value_MarketGov.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MarketGov.Name = "Value_MarketGov"
        Me.Value_MarketGov.Size = New System.Drawing.Size(514, 31)
        Me.Value_MarketGov.TabIndex = 2200
        Me.Value_MarketGov.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MarketRare
        '
        Me.TXT_MarketRare.AutoEllipsis = True
        Me.TXT_MarketRare.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketRare.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketRare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketRare.Location = New System.Drawing.Point(86, 346)
        Me.TXT_MarketRare.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketRare.Name = "TXT_MarketRare"
        Me.TXT_MarketRare.Size = New System.Drawing.Size(514, 28)
        Me.TXT_MarketRare.TabIndex = 2213
        Me.TXT_MarketRare.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(706, 334)
        Me.Label72.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(518, 2)
        Me.Label72.TabIndex = 2201
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_MarketGov
        '
        Me.PIC_MarketGov.BackColor = System.Drawing.Color.Black
        Me.PIC_MarketGov.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_MarketGov.Location = New System.Drawing.Point(636, 274)
        Me.PIC_MarketGov.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_MarketGov.Name = "PIC_MarketGov"
        Me.PIC_MarketGov.Size = New System.Drawing.Size(60, 62)
        Me.PIC_MarketGov.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_MarketGov.TabIndex = 2199
        Me.PIC_MarketGov.TabStop = False
        '
        'TXT_MarketState
        '
        Me.TXT_MarketState.AutoEllipsis = True
        Me.TXT_MarketState.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketState.Location = New System.Drawing.Point(710, 205)
        Me.TXT_MarketState.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketState.Name = "TXT_MarketState"
        Me.TXT_MarketState.Size = New System.Drawing.Size(514, 28)
        Me.TXT_MarketState.TabIndex = 2198
        Me.TXT_MarketState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_MarketState
        '
        Me.Chk_MarketState.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketState.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarketState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketState.Location = New System.Drawing.Point(704, 203)
        Me.Chk_MarketState.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_MarketState.Name = "Chk_MarketState"
        Me.Chk_MarketState.Size = New System.Drawing.Size(6, 62)
        Me.Chk_MarketState.TabIndex = 2197
        Me.Chk_MarketState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketState
        '
        Me.Value_MarketState.AutoEllipsis = True
        Me.Value_MarketState.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_MarketState.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketState.ForeColor = System.Drawing.Color.White
        Me.Value_MarketState.Location = New System.Drawing.Point(710, 232)
        Me.Value_MarketState.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MarketState.Name = "Value_MarketState"
        Me.Value_MarketState.Size = New System.Drawing.Size(514, 31)
        Me.Value_MarketState.TabIndex = 2195
        Me.Value_MarketState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label76.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(706, 263)
        Me.Label76.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(518, 2)
        Me.Label76.TabIndex = 2196
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_MarketState
        '
        Me.PIC_MarketState.BackColor = System.Drawing.Color.Black
        Me.PIC_MarketState.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_MarketState.Location = New System.Drawing.Point(636, 203)
        Me.PIC_MarketState.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_MarketState.Name = "PIC_MarketState"
        Me.PIC_MarketState.Size = New System.Drawing.Size(60, 62)
        Me.PIC_MarketState.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_MarketState.TabIndex = 2194
        Me.PIC_MarketState.TabStop = False
        '
        'TXT_MarketFaction
        '
        Me.TXT_MarketFaction.AutoEllipsis = True
        Me.TXT_MarketFaction.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketFaction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketFaction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketFaction.Location = New System.Drawing.Point(710, 134)
        Me.TXT_MarketFaction.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketFaction.Name = "TXT_MarketFaction"
        Me.TXT_MarketFaction.Size = New System.Drawing.Size(514, 28)
        Me.TXT_MarketFaction.TabIndex = 2193
        Me.TXT_MarketFaction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_MarketFaction
        '
        Me.Chk_MarketFaction.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketFaction.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarketFaction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketFaction.Location = New System.Drawing.Point(704, 132)
        Me.Chk_MarketFaction.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_MarketFaction.Name = "Chk_MarketFaction"
        Me.Chk_MarketFaction.Size = New System.Drawing.Size(6, 62)
        Me.Chk_MarketFaction.TabIndex = 2192
        Me.Chk_MarketFaction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketFaction
        '
        Me.Value_MarketFaction.AutoEllipsis = True
        Me.Value_MarketFaction.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_MarketFaction.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketFaction.ForeColor = System.Drawing.Color.White
        Me.Value_MarketFaction.Location = New System.Drawing.Point(710, 162)
        Me.Value_MarketFaction.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MarketFaction.Name = "Value_MarketFaction"
        Me.Value_MarketFaction.Size = New System.Drawing.Size(514, 31)
        Me.Value_MarketFaction.TabIndex = 2190
        Me.Value_MarketFaction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label80.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(706, 192)
        Me.Label80.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(516, 2)
        Me.Label80.TabIndex = 2191
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_MarketFaction
        '
        Me.PIC_MarketFaction.BackColor = System.Drawing.Color.Black
        Me.PIC_MarketFaction.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_MarketFaction.Location = New System.Drawing.Point(636, 132)
        Me.PIC_MarketFaction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_MarketFaction.Name = "PIC_MarketFaction"
        Me.PIC_MarketFaction.Size = New System.Drawing.Size(60, 62)
        Me.PIC_MarketFaction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_MarketFaction.TabIndex = 2189
        Me.PIC_MarketFaction.TabStop = False
        '
        'TXT_MarketAllegiance
        '
        Me.TXT_MarketAllegiance.AutoEllipsis = True
        Me.TXT_MarketAllegiance.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketAllegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketAllegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketAllegiance.Location = New System.Drawing.Point(710, 63)
        Me.TXT_MarketAllegiance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketAllegiance.Name = "TXT_MarketAllegiance"
        Me.TXT_MarketAllegiance.Size = New System.Drawing.Size(514, 28)
        Me.TXT_MarketAllegiance.TabIndex = 2188
        Me.TXT_MarketAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_MarketAllegiance
        '
        Me.Chk_MarketAllegiance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketAllegiance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarketAllegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketAllegiance.Location = New System.Drawing.Point(704, 62)
        Me.Chk_MarketAllegiance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_MarketAllegiance.Name = "Chk_MarketAllegiance"
        Me.Chk_MarketAllegiance.Size = New System.Drawing.Size(6, 62)
        Me.Chk_MarketAllegiance.TabIndex = 2187
        Me.Chk_MarketAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketAllegiance
        '
        Me.Value_MarketAllegiance.AutoEllipsis = True
        Me.Value_MarketAllegiance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_MarketAllegiance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketAllegiance.ForeColor = System.Drawing.Color.White
        Me.Value_MarketAllegiance.Location = New System.Drawing.Point(710, 91)
        Me.Value_MarketAllegiance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MarketAllegiance.Name = "Value_MarketAllegiance"
        Me.Value_MarketAllegiance.Size = New System.Drawing.Size(514, 31)
        Me.Value_MarketAllegiance.TabIndex = 2185
        Me.Value_MarketAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label84.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(706, 122)
        Me.Label84.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(518, 2)
        Me.Label84.TabIndex = 2186
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_MarketAllegiance
        '
        Me.PIC_MarketAllegiance.BackColor = System.Drawing.Color.Black
        Me.PIC_MarketAllegiance.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_MarketAllegiance.Location = New System.Drawing.Point(636, 62)
        Me.PIC_MarketAllegiance.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_MarketAllegiance.Name = "PIC_MarketAllegiance"
        Me.PIC_MarketAllegiance.Size = New System.Drawing.Size(60, 62)
        Me.PIC_MarketAllegiance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_MarketAllegiance.TabIndex = 2184
        Me.PIC_MarketAllegiance.TabStop = False
        '
        'TXT_MarketPlanet
        '
        Me.TXT_MarketPlanet.AutoEllipsis = True
        Me.TXT_MarketPlanet.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketPlanet.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketPlanet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketPlanet.Location = New System.Drawing.Point(710, 346)
        Me.TXT_MarketPlanet.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketPlanet.Name = "TXT_MarketPlanet"
        Me.TXT_MarketPlanet.Size = New System.Drawing.Size(338, 28)
        Me.TXT_MarketPlanet.TabIndex = 2173
        Me.TXT_MarketPlanet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_MarketPlanet
        '
        Me.Chk_MarketPlanet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketPlanet.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarketPlanet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketPlanet.Location = New System.Drawing.Point(704, 345)
        Me.Chk_MarketPlanet.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_MarketPlanet.Name = "Chk_MarketPlanet"
        Me.Chk_MarketPlanet.Size = New System.Drawing.Size(6, 62)
        Me.Chk_MarketPlanet.TabIndex = 2172
        Me.Chk_MarketPlanet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketPlanet
        '
        Me.Value_MarketPlanet.AutoEllipsis = True
        Me.Value_MarketPlanet.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_MarketPlanet.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketPlanet.ForeColor = System.Drawing.Color.White
        Me.Value_MarketPlanet.Location = New System.Drawing.Point(710, 374)
        Me.Value_MarketPlanet.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MarketPlanet.Name = "Value_MarketPlanet"
        Me.Value_MarketPlanet.Size = New System.Drawing.Size(338, 31)
        Me.Value_MarketPlanet.TabIndex = 2170
        Me.Value_MarketPlanet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label97.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(706, 405)
        Me.Label97.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(340, 2)
        Me.Label97.TabIndex = 2171
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_MarketPlanet
        '
        Me.PIC_MarketPlanet.BackColor = System.Drawing.Color.Black
        Me.PIC_MarketPlanet.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_MarketPlanet.Location = New System.Drawing.Point(636, 345)
        Me.PIC_MarketPlanet.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_MarketPlanet.Name = "PIC_MarketPlanet"
        Me.PIC_MarketPlanet.Size = New System.Drawing.Size(60, 62)
        Me.PIC_MarketPlanet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_MarketPlanet.TabIndex = 2169
        Me.PIC_MarketPlanet.TabStop = False
        '
        'TXT_MarketType
        '
        Me.TXT_MarketType.AutoEllipsis = True
        Me.TXT_MarketType.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketType.Location = New System.Drawing.Point(86, 205)
        Me.TXT_MarketType.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketType.Name = "TXT_MarketType"
        Me.TXT_MarketType.Size = New System.Drawing.Size(338, 28)
        Me.TXT_MarketType.TabIndex = 2168
        Me.TXT_MarketType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_MarketType
        '
        Me.Chk_MarketType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketType.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarketType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketType.Location = New System.Drawing.Point(80, 203)
        Me.Chk_MarketType.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_MarketType.Name = "Chk_MarketType"
        Me.Chk_MarketType.Size = New System.Drawing.Size(6, 62)
        Me.Chk_MarketType.TabIndex = 2167
        Me.Chk_MarketType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketType
        '
        Me.Value_MarketType.AutoEllipsis = True
        Me.Value_MarketType.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_MarketType.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketType.ForeColor = System.Drawing.Color.White
        Me.Value_MarketType.Location = New System.Drawing.Point(86, 232)
        Me.Value_MarketType.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MarketType.Name = "Value_MarketType"
        Me.Value_MarketType.Size = New System.Drawing.Size(338, 31)
        Me.Value_MarketType.TabIndex = 2165
        Me.Value_MarketType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label101.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label101.Location = New System.Drawing.Point(82, 263)
        Me.Label101.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(340, 2)
        Me.Label101.TabIndex = 2166
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_MarketType
        '
        Me.PIC_MarketType.BackColor = System.Drawing.Color.Black
        Me.PIC_MarketType.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_MarketType.Location = New System.Drawing.Point(12, 203)
        Me.PIC_MarketType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_MarketType.Name = "PIC_MarketType"
        Me.PIC_MarketType.Size = New System.Drawing.Size(60, 62)
        Me.PIC_MarketType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_MarketType.TabIndex = 2164
        Me.PIC_MarketType.TabStop = False
        '
        'TXT_MarketName
        '
        Me.TXT_MarketName.AutoEllipsis = True
        Me.TXT_MarketName.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketName.Location = New System.Drawing.Point(86, 63)
        Me.TXT_MarketName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketName.Name = "TXT_MarketName"
        Me.TXT_MarketName.Size = New System.Drawing.Size(338, 28)
        Me.TXT_MarketName.TabIndex = 2150
        Me.TXT_MarketName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_MarketName
        '
        Me.Chk_MarketName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarketName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_MarketName.Location = New System.Drawing.Point(80, 62)
        Me.Chk_MarketName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_MarketName.Name = "Chk_MarketName"
        Me.Chk_MarketName.Size = New System.Drawing.Size(6, 62)
        Me.Chk_MarketName.TabIndex = 2149
        Me.Chk_MarketName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketName
        '
        Me.Value_MarketName.AutoEllipsis = True
        Me.Value_MarketName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_MarketName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketName.ForeColor = System.Drawing.Color.White
        Me.Value_MarketName.Location = New System.Drawing.Point(86, 91)
        Me.Value_MarketName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MarketName.Name = "Value_MarketName"
        Me.Value_MarketName.Size = New System.Drawing.Size(338, 31)
        Me.Value_MarketName.TabIndex = 2147
        Me.Value_MarketName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label118.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label118.Location = New System.Drawing.Point(82, 122)
        Me.Label118.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(340, 2)
        Me.Label118.TabIndex = 2148
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_MarketName
        '
        Me.PIC_MarketName.BackColor = System.Drawing.Color.Black
        Me.PIC_MarketName.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_MarketName.Location = New System.Drawing.Point(12, 62)
        Me.PIC_MarketName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_MarketName.Name = "PIC_MarketName"
        Me.PIC_MarketName.Size = New System.Drawing.Size(60, 62)
        Me.PIC_MarketName.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_MarketName.TabIndex = 2146
        Me.PIC_MarketName.TabStop = False
        '
        'BTN_MarketData
        '
        Me.BTN_MarketData.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_MarketData.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MarketData.ForeColor = System.Drawing.Color.Black
        Me.BTN_MarketData.Location = New System.Drawing.Point(6, 14)
        Me.BTN_MarketData.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_MarketData.Name = "BTN_MarketData"
        Me.BTN_MarketData.Size = New System.Drawing.Size(609, 40)
        Me.BTN_MarketData.TabIndex = 1479
        Me.BTN_MarketData.Text = "TRADE MARKET DATA"
        Me.BTN_MarketData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label120.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(6, 54)
        Me.Label120.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(1218, 3)
        Me.Label120.TabIndex = 1479
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Highlight
        '
        Me.PIC_Highlight.AutoEllipsis = True
        Me.PIC_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_Highlight.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PIC_Highlight.ForeColor = System.Drawing.Color.White
        Me.PIC_Highlight.Location = New System.Drawing.Point(93, 418)
        Me.PIC_Highlight.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.PIC_Highlight.Name = "PIC_Highlight"
        Me.PIC_Highlight.Size = New System.Drawing.Size(54, 55)
        Me.PIC_Highlight.TabIndex = 2261
        Me.PIC_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Market_PlanetCover
        '
        Me.Market_PlanetCover.AutoEllipsis = True
        Me.Market_PlanetCover.BackColor = System.Drawing.Color.Black
        Me.Market_PlanetCover.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Market_PlanetCover.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Market_PlanetCover.Location = New System.Drawing.Point(636, 345)
        Me.Market_PlanetCover.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Market_PlanetCover.Name = "Market_PlanetCover"
        Me.Market_PlanetCover.Size = New System.Drawing.Size(588, 135)
        Me.Market_PlanetCover.TabIndex = 2266
        Me.Market_PlanetCover.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_Notes
        '
        Me.FRM_Notes.BackColor = System.Drawing.Color.Black
        Me.FRM_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Notes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Notes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Notes.Location = New System.Drawing.Point(24, 246)
        Me.FRM_Notes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Notes.Multiline = True
        Me.FRM_Notes.Name = "FRM_Notes"
        Me.FRM_Notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FRM_Notes.Size = New System.Drawing.Size(1218, 416)
        Me.FRM_Notes.TabIndex = 1479
        Me.FRM_Notes.TabStop = False
        '
        'FRM_MarketTypes
        '
        Me.FRM_MarketTypes.AutoScroll = True
        Me.FRM_MarketTypes.BackColor = System.Drawing.Color.Black
        Me.FRM_MarketTypes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_MarketTypes.Controls.Add(Me.BTN23)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG23)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN22)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG22)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN21)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG21)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN20)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG20)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN19)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG19)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN18)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN17)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN16)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN15)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN14)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN13)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN12)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN11)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG18)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG17)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG16)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG15)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG14)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG13)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG12)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG11)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN10)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN9)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG10)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG9)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN8)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN7)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN6)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN5)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN4)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN3)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN2)
        Me.FRM_MarketTypes.Controls.Add(Me.BTN1)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG8)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG7)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG6)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG5)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG4)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG3)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG2)
        Me.FRM_MarketTypes.Controls.Add(Me.IMG1)
        Me.FRM_MarketTypes.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_MarketTypes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_MarketTypes.Location = New System.Drawing.Point(642, 246)
        Me.FRM_MarketTypes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_MarketTypes.Name = "FRM_MarketTypes"
        Me.FRM_MarketTypes.Size = New System.Drawing.Size(600, 428)
        Me.FRM_MarketTypes.TabIndex = 2164
        '
        'BTN23
        '
        Me.BTN23.AutoEllipsis = True
        Me.BTN23.BackColor = System.Drawing.Color.Black
        Me.BTN23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN23.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN23.ForeColor = System.Drawing.Color.White
        Me.BTN23.Location = New System.Drawing.Point(8, 202)
        Me.BTN23.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN23.Name = "BTN23"
        Me.BTN23.Size = New System.Drawing.Size(280, 30)
        Me.BTN23.TabIndex = 2281
        Me.BTN23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IMG23
        '
        Me.IMG23.BackColor = System.Drawing.Color.Black
        Me.IMG23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG23.Location = New System.Drawing.Point(8, 8)
        Me.IMG23.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG23.Name = "IMG23"
        Me.IMG23.Size = New System.Drawing.Size(280, 176)
        Me.IMG23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG23.TabIndex = 2280
        Me.IMG23.TabStop = False
        '
        'BTN22
        '
        Me.BTN22.AutoEllipsis = True
        Me.BTN22.BackColor = System.Drawing.Color.Black
        Me.BTN22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN22.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN22.ForeColor = System.Drawing.Color.White
        Me.BTN22.Location = New System.Drawing.Point(4, 202)
        Me.BTN22.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN22.Name = "BTN22"
        Me.BTN22.Size = New System.Drawing.Size(280, 30)
        Me.BTN22.TabIndex = 2279
        Me.BTN22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IMG22
        '
        Me.IMG22.BackColor = System.Drawing.Color.Black
        Me.IMG22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG22.Location = New System.Drawing.Point(4, 8)
        Me.IMG22.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG22.Name = "IMG22"
        Me.IMG22.Size = New System.Drawing.Size(280, 176)
        Me.IMG22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG22.TabIndex = 2278
        Me.IMG22.TabStop = False
        '
        'BTN21
        '
        Me.BTN21.AutoEllipsis = True
        Me.BTN21.BackColor = System.Drawing.Color.Black
        Me.BTN21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN21.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN21.ForeColor = System.Drawing.Color.White
        Me.BTN21.Location = New System.Drawing.Point(8, 205)
        Me.BTN21.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN21.Name = "BTN21"
        Me.BTN21.Size = New System.Drawing.Size(280, 30)
        Me.BTN21.TabIndex = 2277
        Me.BTN21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IMG21
        '
        Me.IMG21.BackColor = System.Drawing.Color.Black
        Me.IMG21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG21.Location = New System.Drawing.Point(8, 8)
        Me.IMG21.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG21.Name = "IMG21"
        Me.IMG21.Size = New System.Drawing.Size(280, 176)
        Me.IMG21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG21.TabIndex = 2276
        Me.IMG21.TabStop = False
        '
        'BTN20
        '
        Me.BTN20.AutoEllipsis = True
        Me.BTN20.BackColor = System.Drawing.Color.Black
        Me.BTN20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN20.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN20.ForeColor = System.Drawing.Color.White
        Me.BTN20.Location = New System.Drawing.Point(8, 202)
        Me.BTN20.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN20.Name = "BTN20"
        Me.BTN20.Size = New System.Drawing.Size(280, 30)
        Me.BTN20.TabIndex = 2275
        Me.BTN20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IMG20
        '
        Me.IMG20.BackColor = System.Drawing.Color.Black
        Me.IMG20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG20.Location = New System.Drawing.Point(8, 8)
        Me.IMG20.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG20.Name = "IMG20"
        Me.IMG20.Size = New System.Drawing.Size(280, 176)
        Me.IMG20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG20.TabIndex = 2274
        Me.IMG20.TabStop = False
        '
        'BTN19
        '
        Me.BTN19.AutoEllipsis = True
        Me.BTN19.BackColor = System.Drawing.Color.Black
        Me.BTN19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN19.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN19.ForeColor = System.Drawing.Color.White
        Me.BTN19.Location = New System.Drawing.Point(8, 202)
        Me.BTN19.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN19.Name = "BTN19"
        Me.BTN19.Size = New System.Drawing.Size(280, 30)
        Me.BTN19.TabIndex = 2273
        Me.BTN19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IMG19
        '
        Me.IMG19.BackColor = System.Drawing.Color.Black
        Me.IMG19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG19.Location = New System.Drawing.Point(8, 8)
        Me.IMG19.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG19.Name = "IMG19"
        Me.IMG19.Size = New System.Drawing.Size(280, 176)
        Me.IMG19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG19.TabIndex = 2272
        Me.IMG19.TabStop = False
        '
        'BTN18
        '
        Me.BTN18.AutoEllipsis = True
        Me.BTN18.BackColor = System.Drawing.Color.Black
        Me.BTN18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN18.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN18.ForeColor = System.Drawing.Color.White
        Me.BTN18.Location = New System.Drawing.Point(8, 202)
        Me.BTN18.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN18.Name = "BTN18"
        Me.BTN18.Size = New System.Drawing.Size(280, 30)
        Me.BTN18.TabIndex = 2271
        Me.BTN18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN17
        '
        Me.BTN17.AutoEllipsis = True
        Me.BTN17.BackColor = System.Drawing.Color.Black
        Me.BTN17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN17.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN17.ForeColor = System.Drawing.Color.White
        Me.BTN17.Location = New System.Drawing.Point(8, 202)
        Me.BTN17.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN17.Name = "BTN17"
        Me.BTN17.Size = New System.Drawing.Size(280, 30)
        Me.BTN17.TabIndex = 2270
        Me.BTN17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN16
        '
        Me.BTN16.AutoEllipsis = True
        Me.BTN16.BackColor = System.Drawing.Color.Black
    End Sub
End Class
