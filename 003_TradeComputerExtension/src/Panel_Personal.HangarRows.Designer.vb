Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        '
        'HG_TXT_Playtime5
        '
        Me.HG_TXT_Playtime5.TabIndex = 2250
        Me.HG_TXT_Playtime5.Text = "UTILIZATION"
        Me.HG_TXT_Playtime5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_ID5
        '
        Me.HG_Value_ID5.AutoEllipsis = True
        Me.HG_Value_ID5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_ID5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_ID5.ForeColor = System.Drawing.Color.White
        Me.HG_Value_ID5.Location = New System.Drawing.Point(458, 832)
        Me.HG_Value_ID5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_ID5.Name = "HG_Value_ID5"
        Me.HG_Value_ID5.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_ID5.TabIndex = 2249
        Me.HG_Value_ID5.Text = "SHIP ID"
        Me.HG_Value_ID5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_ShipID5
        '
        Me.HG_TXT_ShipID5.AutoEllipsis = True
        Me.HG_TXT_ShipID5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_ShipID5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_ShipID5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_ShipID5.Location = New System.Drawing.Point(290, 832)
        Me.HG_TXT_ShipID5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_ShipID5.Name = "HG_TXT_ShipID5"
        Me.HG_TXT_ShipID5.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_ShipID5.TabIndex = 2248
        Me.HG_TXT_ShipID5.Text = "SHIP ID"
        Me.HG_TXT_ShipID5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Station5
        '
        Me.HG_Value_Station5.AutoEllipsis = True
        Me.HG_Value_Station5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Station5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Station5.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Station5.Location = New System.Drawing.Point(831, 915)
        Me.HG_Value_Station5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Station5.Name = "HG_Value_Station5"
        Me.HG_Value_Station5.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_Station5.TabIndex = 2247
        Me.HG_Value_Station5.Text = "STATION NAME"
        Me.HG_Value_Station5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_StarSystem5
        '
        Me.HG_Value_StarSystem5.AutoEllipsis = True
        Me.HG_Value_StarSystem5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_StarSystem5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_StarSystem5.ForeColor = System.Drawing.Color.White
        Me.HG_Value_StarSystem5.Location = New System.Drawing.Point(831, 888)
        Me.HG_Value_StarSystem5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_StarSystem5.Name = "HG_Value_StarSystem5"
        Me.HG_Value_StarSystem5.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_StarSystem5.TabIndex = 2246
        Me.HG_Value_StarSystem5.Text = "STAR NAME"
        Me.HG_Value_StarSystem5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Distance5
        '
        Me.HG_Value_Distance5.AutoEllipsis = True
        Me.HG_Value_Distance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Distance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Distance5.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Distance5.Location = New System.Drawing.Point(831, 860)
        Me.HG_Value_Distance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Distance5.Name = "HG_Value_Distance5"
        Me.HG_Value_Distance5.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_Distance5.TabIndex = 2245
        Me.HG_Value_Distance5.Text = "88.888 LY"
        Me.HG_Value_Distance5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Value5
        '
        Me.HG_Value_Value5.AutoEllipsis = True
        Me.HG_Value_Value5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Value5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Value5.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Value5.Location = New System.Drawing.Point(458, 915)
        Me.HG_Value_Value5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Value5.Name = "HG_Value_Value5"
        Me.HG_Value_Value5.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_Value5.TabIndex = 2244
        Me.HG_Value_Value5.Text = "0.000.000.000 CR."
        Me.HG_Value_Value5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Mileage5
        '
        Me.HG_Value_Mileage5.AutoEllipsis = True
        Me.HG_Value_Mileage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Mileage5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Mileage5.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Mileage5.Location = New System.Drawing.Point(458, 888)
        Me.HG_Value_Mileage5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Mileage5.Name = "HG_Value_Mileage5"
        Me.HG_Value_Mileage5.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_Mileage5.TabIndex = 2243
        Me.HG_Value_Mileage5.Text = "MILEAGE"
        Me.HG_Value_Mileage5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Size5
        '
        Me.HG_Value_Size5.AutoEllipsis = True
        Me.HG_Value_Size5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Size5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Size5.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Size5.Location = New System.Drawing.Point(458, 860)
        Me.HG_Value_Size5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Size5.Name = "HG_Value_Size5"
        Me.HG_Value_Size5.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_Size5.TabIndex = 2242
        Me.HG_Value_Size5.Text = "SHIP SIZE"
        Me.HG_Value_Size5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Station5
        '
        Me.HG_TXT_Station5.AutoEllipsis = True
        Me.HG_TXT_Station5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Station5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Station5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Station5.Location = New System.Drawing.Point(663, 915)
        Me.HG_TXT_Station5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Station5.Name = "HG_TXT_Station5"
        Me.HG_TXT_Station5.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Station5.TabIndex = 2241
        Me.HG_TXT_Station5.Text = "STATION"
        Me.HG_TXT_Station5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_StarSystem5
        '
        Me.HG_TXT_StarSystem5.AutoEllipsis = True
        Me.HG_TXT_StarSystem5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_StarSystem5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_StarSystem5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_StarSystem5.Location = New System.Drawing.Point(663, 888)
        Me.HG_TXT_StarSystem5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_StarSystem5.Name = "HG_TXT_StarSystem5"
        Me.HG_TXT_StarSystem5.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_StarSystem5.TabIndex = 2240
        Me.HG_TXT_StarSystem5.Text = "STAR SYSTEM"
        Me.HG_TXT_StarSystem5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Distance5
        '
        Me.HG_TXT_Distance5.AutoEllipsis = True
        Me.HG_TXT_Distance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Distance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Distance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Distance5.Location = New System.Drawing.Point(663, 860)
        Me.HG_TXT_Distance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Distance5.Name = "HG_TXT_Distance5"
        Me.HG_TXT_Distance5.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Distance5.TabIndex = 2239
        Me.HG_TXT_Distance5.Text = "DISTANCE"
        Me.HG_TXT_Distance5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_SType5
        '
        Me.HG_Value_SType5.AutoEllipsis = True
        Me.HG_Value_SType5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_SType5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_SType5.ForeColor = System.Drawing.Color.White
        Me.HG_Value_SType5.Location = New System.Drawing.Point(678, 795)
        Me.HG_Value_SType5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HG_Value_SType5.Name = "HG_Value_SType5"
        Me.HG_Value_SType5.Size = New System.Drawing.Size(375, 28)
        Me.HG_Value_SType5.TabIndex = 2238
        Me.HG_Value_SType5.Text = "SHIP TYPE"
        Me.HG_Value_SType5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HG_TXT_Value5
        '
        Me.HG_TXT_Value5.AutoEllipsis = True
        Me.HG_TXT_Value5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Value5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Value5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Value5.Location = New System.Drawing.Point(290, 915)
        Me.HG_TXT_Value5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Value5.Name = "HG_TXT_Value5"
        Me.HG_TXT_Value5.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Value5.TabIndex = 2237
        Me.HG_TXT_Value5.Text = "VALUE"
        Me.HG_TXT_Value5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Mileage5
        '
        Me.HG_TXT_Mileage5.AutoEllipsis = True
        Me.HG_TXT_Mileage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Mileage5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Mileage5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Mileage5.Location = New System.Drawing.Point(290, 888)
        Me.HG_TXT_Mileage5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Mileage5.Name = "HG_TXT_Mileage5"
        Me.HG_TXT_Mileage5.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Mileage5.TabIndex = 2236
        Me.HG_TXT_Mileage5.Text = "MILEAGE"
        Me.HG_TXT_Mileage5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_ShipSize5
        '
        Me.HG_TXT_ShipSize5.AutoEllipsis = True
        Me.HG_TXT_ShipSize5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_ShipSize5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_ShipSize5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_ShipSize5.Location = New System.Drawing.Point(290, 860)
        Me.HG_TXT_ShipSize5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_ShipSize5.Name = "HG_TXT_ShipSize5"
        Me.HG_TXT_ShipSize5.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_ShipSize5.TabIndex = 2235
        Me.HG_TXT_ShipSize5.Text = "SHIP SIZE"
        Me.HG_TXT_ShipSize5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_ShipName5
        '
        Me.HG_Value_ShipName5.AutoEllipsis = True
        Me.HG_Value_ShipName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_ShipName5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_ShipName5.ForeColor = System.Drawing.Color.White
        Me.HG_Value_ShipName5.Location = New System.Drawing.Point(288, 795)
        Me.HG_Value_ShipName5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HG_Value_ShipName5.Name = "HG_Value_ShipName5"
        Me.HG_Value_ShipName5.Size = New System.Drawing.Size(408, 28)
        Me.HG_Value_ShipName5.TabIndex = 2234
        Me.HG_Value_ShipName5.Text = "SHIP NAME"
        Me.HG_Value_ShipName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_ShipPic5
        '
        Me.HG_ShipPic5.Location = New System.Drawing.Point(14, 791)
        Me.HG_ShipPic5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HG_ShipPic5.Name = "HG_ShipPic5"
        Me.HG_ShipPic5.Size = New System.Drawing.Size(270, 155)
        Me.HG_ShipPic5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.HG_ShipPic5.TabIndex = 2232
        Me.HG_ShipPic5.TabStop = False
        '
        'HG_Back5
        '
        Me.HG_Back5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Back5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HG_Back5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Back5.ForeColor = System.Drawing.Color.Black
        Me.HG_Back5.Location = New System.Drawing.Point(15, 791)
        Me.HG_Back5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Back5.Name = "HG_Back5"
        Me.HG_Back5.Size = New System.Drawing.Size(1040, 154)
        Me.HG_Back5.TabIndex = 2233
        Me.HG_Back5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label131.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Black
        Me.Label131.Location = New System.Drawing.Point(1113, 551)
        Me.Label131.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(720, 2)
        Me.Label131.TabIndex = 2231
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label132.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Black
        Me.Label132.Location = New System.Drawing.Point(1113, 505)
        Me.Label132.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(720, 2)
        Me.Label132.TabIndex = 2230
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label129.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Location = New System.Drawing.Point(1113, 458)
        Me.Label129.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(720, 2)
        Me.Label129.TabIndex = 2229
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label130.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Black
        Me.Label130.Location = New System.Drawing.Point(1114, 323)
        Me.Label130.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(720, 2)
        Me.Label130.TabIndex = 2228
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label127.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Location = New System.Drawing.Point(1113, 278)
        Me.Label127.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(720, 2)
        Me.Label127.TabIndex = 2227
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label128.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Location = New System.Drawing.Point(1113, 232)
        Me.Label128.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(720, 2)
        Me.Label128.TabIndex = 2226
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label126
        '
        Me.Label126.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label126.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.Black
        Me.Label126.Location = New System.Drawing.Point(1114, 186)
        Me.Label126.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(720, 2)
        Me.Label126.TabIndex = 2225
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label124.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(1114, 140)
        Me.Label124.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(720, 2)
        Me.Label124.TabIndex = 2224
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HG_Value_Playtime4
        '
        Me.HG_Value_Playtime4.AutoEllipsis = True
        Me.HG_Value_Playtime4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Playtime4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Playtime4.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Playtime4.Location = New System.Drawing.Point(831, 662)
        Me.HG_Value_Playtime4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Playtime4.Name = "HG_Value_Playtime4"
        Me.HG_Value_Playtime4.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_Playtime4.TabIndex = 2223
        Me.HG_Value_Playtime4.Text = "PLAY TIME"
        Me.HG_Value_Playtime4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Playtime4
        '
        Me.HG_TXT_Playtime4.AutoEllipsis = True
        Me.HG_TXT_Playtime4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Playtime4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Playtime4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Playtime4.Location = New System.Drawing.Point(663, 662)
        Me.HG_TXT_Playtime4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Playtime4.Name = "HG_TXT_Playtime4"
        Me.HG_TXT_Playtime4.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Playtime4.TabIndex = 2222
        Me.HG_TXT_Playtime4.Text = "UTILIZATION"
        Me.HG_TXT_Playtime4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_ID4
        '
        Me.HG_Value_ID4.AutoEllipsis = True
        Me.HG_Value_ID4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_ID4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_ID4.ForeColor = System.Drawing.Color.White
        Me.HG_Value_ID4.Location = New System.Drawing.Point(458, 662)
        Me.HG_Value_ID4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_ID4.Name = "HG_Value_ID4"
        Me.HG_Value_ID4.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_ID4.TabIndex = 2221
        Me.HG_Value_ID4.Text = "SHIP ID"
        Me.HG_Value_ID4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_ShipID4
        '
        Me.HG_TXT_ShipID4.AutoEllipsis = True
        Me.HG_TXT_ShipID4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_ShipID4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_ShipID4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_ShipID4.Location = New System.Drawing.Point(290, 662)
        Me.HG_TXT_ShipID4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_ShipID4.Name = "HG_TXT_ShipID4"
        Me.HG_TXT_ShipID4.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_ShipID4.TabIndex = 2220
        Me.HG_TXT_ShipID4.Text = "SHIP ID"
        Me.HG_TXT_ShipID4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Playtime3
        '
        Me.HG_Value_Playtime3.AutoEllipsis = True
        Me.HG_Value_Playtime3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Playtime3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Playtime3.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Playtime3.Location = New System.Drawing.Point(831, 491)
        Me.HG_Value_Playtime3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Playtime3.Name = "HG_Value_Playtime3"
        Me.HG_Value_Playtime3.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_Playtime3.TabIndex = 2219
        Me.HG_Value_Playtime3.Text = "PLAY TIME"
        Me.HG_Value_Playtime3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Playtime3
        '
        Me.HG_TXT_Playtime3.AutoEllipsis = True
        Me.HG_TXT_Playtime3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Playtime3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Playtime3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Playtime3.Location = New System.Drawing.Point(663, 491)
        Me.HG_TXT_Playtime3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Playtime3.Name = "HG_TXT_Playtime3"
        Me.HG_TXT_Playtime3.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Playtime3.TabIndex = 2218
        Me.HG_TXT_Playtime3.Text = "UTILIZATION"
        Me.HG_TXT_Playtime3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_ID3
        '
        Me.HG_Value_ID3.AutoEllipsis = True
        Me.HG_Value_ID3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_ID3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_ID3.ForeColor = System.Drawing.Color.White
        Me.HG_Value_ID3.Location = New System.Drawing.Point(458, 491)
        Me.HG_Value_ID3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_ID3.Name = "HG_Value_ID3"
        Me.HG_Value_ID3.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_ID3.TabIndex = 2217
        Me.HG_Value_ID3.Text = "SHIP ID"
        Me.HG_Value_ID3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_ShipID3
        '
        Me.HG_TXT_ShipID3.AutoEllipsis = True
        Me.HG_TXT_ShipID3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_ShipID3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_ShipID3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_ShipID3.Location = New System.Drawing.Point(290, 491)
        Me.HG_TXT_ShipID3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_ShipID3.Name = "HG_TXT_ShipID3"
        Me.HG_TXT_ShipID3.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_ShipID3.TabIndex = 2216
        Me.HG_TXT_ShipID3.Text = "SHIP ID"
        Me.HG_TXT_ShipID3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Playtime2
        '
        Me.HG_Value_Playtime2.AutoEllipsis = True
        Me.HG_Value_Playtime2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Playtime2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Playtime2.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Playtime2.Location = New System.Drawing.Point(831, 320)
        Me.HG_Value_Playtime2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Playtime2.Name = "HG_Value_Playtime2"
        Me.HG_Value_Playtime2.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_Playtime2.TabIndex = 2215
        Me.HG_Value_Playtime2.Text = "PLAY TIME"
        Me.HG_Value_Playtime2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Playtime2
        '
        Me.HG_TXT_Playtime2.AutoEllipsis = True
        Me.HG_TXT_Playtime2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Playtime2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Playtime2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Playtime2.Location = New System.Drawing.Point(663, 320)
        Me.HG_TXT_Playtime2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Playtime2.Name = "HG_TXT_Playtime2"
        Me.HG_TXT_Playtime2.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Playtime2.TabIndex = 2214
        Me.HG_TXT_Playtime2.Text = "UTILIZATION"
        Me.HG_TXT_Playtime2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_ID2
        '
        Me.HG_Value_ID2.AutoEllipsis = True
        Me.HG_Value_ID2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_ID2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_ID2.ForeColor = System.Drawing.Color.White
        Me.HG_Value_ID2.Location = New System.Drawing.Point(458, 320)
        Me.HG_Value_ID2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_ID2.Name = "HG_Value_ID2"
        Me.HG_Value_ID2.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_ID2.TabIndex = 2213
        Me.HG_Value_ID2.Text = "SHIP ID"
        Me.HG_Value_ID2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_ShipID2
        '
        Me.HG_TXT_ShipID2.AutoEllipsis = True
        Me.HG_TXT_ShipID2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_ShipID2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_ShipID2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_ShipID2.Location = New System.Drawing.Point(290, 320)
        Me.HG_TXT_ShipID2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_ShipID2.Name = "HG_TXT_ShipID2"
        Me.HG_TXT_ShipID2.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_ShipID2.TabIndex = 2212
        Me.HG_TXT_ShipID2.Text = "SHIP ID"
        Me.HG_TXT_ShipID2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Playtime1
        '
        Me.HG_Value_Playtime1.AutoEllipsis = True
        Me.HG_Value_Playtime1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Playtime1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Playtime1.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Playtime1.Location = New System.Drawing.Point(831, 149)
        Me.HG_Value_Playtime1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Playtime1.Name = "HG_Value_Playtime1"
        Me.HG_Value_Playtime1.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_Playtime1.TabIndex = 2211
        Me.HG_Value_Playtime1.Text = "PLAY TIME"
        Me.HG_Value_Playtime1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Playtime1
        '
        Me.HG_TXT_Playtime1.AutoEllipsis = True
        Me.HG_TXT_Playtime1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Playtime1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Playtime1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Playtime1.Location = New System.Drawing.Point(663, 149)
        Me.HG_TXT_Playtime1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Playtime1.Name = "HG_TXT_Playtime1"
        Me.HG_TXT_Playtime1.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Playtime1.TabIndex = 2210
        Me.HG_TXT_Playtime1.Text = "UTILIZATION"
        Me.HG_TXT_Playtime1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_ID1
        '
        Me.HG_Value_ID1.AutoEllipsis = True
        Me.HG_Value_ID1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_ID1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_ID1.ForeColor = System.Drawing.Color.White
        Me.HG_Value_ID1.Location = New System.Drawing.Point(458, 149)
        Me.HG_Value_ID1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_ID1.Name = "HG_Value_ID1"
        Me.HG_Value_ID1.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_ID1.TabIndex = 2209
        Me.HG_Value_ID1.Text = "SHIP ID"
        Me.HG_Value_ID1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_ShipID1
        '
        Me.HG_TXT_ShipID1.AutoEllipsis = True
        Me.HG_TXT_ShipID1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_ShipID1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_ShipID1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_ShipID1.Location = New System.Drawing.Point(290, 149)
        Me.HG_TXT_ShipID1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_ShipID1.Name = "HG_TXT_ShipID1"
        Me.HG_TXT_ShipID1.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_ShipID1.TabIndex = 2208
        Me.HG_TXT_ShipID1.Text = "SHIP ID"
        Me.HG_TXT_ShipID1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SRT_PlayTime
        '
        Me.SRT_PlayTime.AutoEllipsis = True
        Me.SRT_PlayTime.BackColor = System.Drawing.Color.Black
        Me.SRT_PlayTime.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_PlayTime.ForeColor = System.Drawing.Color.White
        Me.SRT_PlayTime.Location = New System.Drawing.Point(632, 62)
        Me.SRT_PlayTime.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_PlayTime.Name = "SRT_PlayTime"
        Me.SRT_PlayTime.Size = New System.Drawing.Size(142, 31)
        Me.SRT_PlayTime.TabIndex = 2207
        Me.SRT_PlayTime.Text = "UTILIZATION"
        Me.SRT_PlayTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Mileage
        '
        Me.SRT_Mileage.AutoEllipsis = True
        Me.SRT_Mileage.BackColor = System.Drawing.Color.Black
        Me.SRT_Mileage.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Mileage.ForeColor = System.Drawing.Color.White
        Me.SRT_Mileage.Location = New System.Drawing.Point(477, 62)
        Me.SRT_Mileage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Mileage.Name = "SRT_Mileage"
        Me.SRT_Mileage.Size = New System.Drawing.Size(142, 31)
        Me.SRT_Mileage.TabIndex = 2206
        Me.SRT_Mileage.Text = "MILEAGE"
        Me.SRT_Mileage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ImageData
        '
        Me.BTN_ImageData.BackColor = System.Drawing.Color.Black
        Me.BTN_ImageData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ImageData.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_ImageData.ForeColor = System.Drawing.Color.White
        Me.BTN_ImageData.Location = New System.Drawing.Point(14, 232)
        Me.BTN_ImageData.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_ImageData.Name = "BTN_ImageData"
        Me.BTN_ImageData.Size = New System.Drawing.Size(269, 30)
        Me.BTN_ImageData.TabIndex = 2205
        Me.BTN_ImageData.Text = "IMAGE DATA"
        Me.BTN_ImageData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HG_Value_Station4
        '
        Me.HG_Value_Station4.AutoEllipsis = True
        Me.HG_Value_Station4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Station4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Station4.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Station4.Location = New System.Drawing.Point(831, 745)
        Me.HG_Value_Station4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Station4.Name = "HG_Value_Station4"
        Me.HG_Value_Station4.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_Station4.TabIndex = 2204
        Me.HG_Value_Station4.Text = "STATION NAME"
        Me.HG_Value_Station4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_StarSystem4
        '
        Me.HG_Value_StarSystem4.AutoEllipsis = True
        Me.HG_Value_StarSystem4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_StarSystem4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_StarSystem4.ForeColor = System.Drawing.Color.White
        Me.HG_Value_StarSystem4.Location = New System.Drawing.Point(831, 717)
        Me.HG_Value_StarSystem4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_StarSystem4.Name = "HG_Value_StarSystem4"
        Me.HG_Value_StarSystem4.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_StarSystem4.TabIndex = 2203
        Me.HG_Value_StarSystem4.Text = "STAR NAME"
        Me.HG_Value_StarSystem4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Distance4
        '
        Me.HG_Value_Distance4.AutoEllipsis = True
        Me.HG_Value_Distance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Distance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Distance4.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Distance4.Location = New System.Drawing.Point(831, 689)
        Me.HG_Value_Distance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Distance4.Name = "HG_Value_Distance4"
        Me.HG_Value_Distance4.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_Distance4.TabIndex = 2202
        Me.HG_Value_Distance4.Text = "88.888 LY"
        Me.HG_Value_Distance4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Value4
        '
        Me.HG_Value_Value4.AutoEllipsis = True
        Me.HG_Value_Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Value4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Value4.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Value4.Location = New System.Drawing.Point(458, 745)
        Me.HG_Value_Value4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Value4.Name = "HG_Value_Value4"
        Me.HG_Value_Value4.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_Value4.TabIndex = 2201
        Me.HG_Value_Value4.Text = "0.000.000.000 CR."
        Me.HG_Value_Value4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Mileage4
        '
        Me.HG_Value_Mileage4.AutoEllipsis = True
        Me.HG_Value_Mileage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Mileage4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Mileage4.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Mileage4.Location = New System.Drawing.Point(458, 717)
        Me.HG_Value_Mileage4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Mileage4.Name = "HG_Value_Mileage4"
        Me.HG_Value_Mileage4.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_Mileage4.TabIndex = 2200
        Me.HG_Value_Mileage4.Text = "MILEAGE"
        Me.HG_Value_Mileage4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Size4
        '
        Me.HG_Value_Size4.AutoEllipsis = True
        Me.HG_Value_Size4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Size4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Size4.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Size4.Location = New System.Drawing.Point(458, 689)
        Me.HG_Value_Size4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Size4.Name = "HG_Value_Size4"
        Me.HG_Value_Size4.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_Size4.TabIndex = 2199
        Me.HG_Value_Size4.Text = "SHIP SIZE"
        Me.HG_Value_Size4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Station4
        '
        Me.HG_TXT_Station4.AutoEllipsis = True
        Me.HG_TXT_Station4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Station4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Station4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Station4.Location = New System.Drawing.Point(663, 745)
        Me.HG_TXT_Station4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Station4.Name = "HG_TXT_Station4"
        Me.HG_TXT_Station4.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Station4.TabIndex = 2198
        Me.HG_TXT_Station4.Text = "STATION"
        Me.HG_TXT_Station4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_StarSystem4
        '
        Me.HG_TXT_StarSystem4.AutoEllipsis = True
        Me.HG_TXT_StarSystem4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_StarSystem4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_StarSystem4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_StarSystem4.Location = New System.Drawing.Point(663, 717)
        Me.HG_TXT_StarSystem4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_StarSystem4.Name = "HG_TXT_StarSystem4"
        Me.HG_TXT_StarSystem4.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_StarSystem4.TabIndex = 2197
        Me.HG_TXT_StarSystem4.Text = "STAR SYSTEM"
        Me.HG_TXT_StarSystem4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Distance4
        '
        Me.HG_TXT_Distance4.AutoEllipsis = True
        Me.HG_TXT_Distance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Distance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Distance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Distance4.Location = New System.Drawing.Point(663, 689)
        Me.HG_TXT_Distance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Distance4.Name = "HG_TXT_Distance4"
        Me.HG_TXT_Distance4.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Distance4.TabIndex = 2196
        Me.HG_TXT_Distance4.Text = "DISTANCE"
        Me.HG_TXT_Distance4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_SType4
        '
        Me.HG_Value_SType4.AutoEllipsis = True
        Me.HG_Value_SType4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_SType4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_SType4.ForeColor = System.Drawing.Color.White
        Me.HG_Value_SType4.Location = New System.Drawing.Point(678, 625)
        Me.HG_Value_SType4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HG_Value_SType4.Name = "HG_Value_SType4"
        Me.HG_Value_SType4.Size = New System.Drawing.Size(375, 28)
        Me.HG_Value_SType4.TabIndex = 2195
        Me.HG_Value_SType4.Text = "SHIP TYPE"
        Me.HG_Value_SType4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HG_TXT_Value4
        '
        Me.HG_TXT_Value4.AutoEllipsis = True
        Me.HG_TXT_Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Value4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Value4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Value4.Location = New System.Drawing.Point(290, 745)
        Me.HG_TXT_Value4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Value4.Name = "HG_TXT_Value4"
        Me.HG_TXT_Value4.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Value4.TabIndex = 2194
        Me.HG_TXT_Value4.Text = "VALUE"
        Me.HG_TXT_Value4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Mileage4
        '
        Me.HG_TXT_Mileage4.AutoEllipsis = True
        Me.HG_TXT_Mileage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Mileage4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Mileage4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Mileage4.Location = New System.Drawing.Point(290, 717)
        Me.HG_TXT_Mileage4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Mileage4.Name = "HG_TXT_Mileage4"
        Me.HG_TXT_Mileage4.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Mileage4.TabIndex = 2193
        Me.HG_TXT_Mileage4.Text = "MILEAGE"
        Me.HG_TXT_Mileage4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_ShipSize4
        '
        Me.HG_TXT_ShipSize4.AutoEllipsis = True
        Me.HG_TXT_ShipSize4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_ShipSize4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_ShipSize4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_ShipSize4.Location = New System.Drawing.Point(290, 689)
        Me.HG_TXT_ShipSize4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_ShipSize4.Name = "HG_TXT_ShipSize4"
        Me.HG_TXT_ShipSize4.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_ShipSize4.TabIndex = 2192
        Me.HG_TXT_ShipSize4.Text = "SHIP SIZE"
        Me.HG_TXT_ShipSize4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_ShipName4
        '
        Me.HG_Value_ShipName4.AutoEllipsis = True
        Me.HG_Value_ShipName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_ShipName4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_ShipName4.ForeColor = System.Drawing.Color.White
        Me.HG_Value_ShipName4.Location = New System.Drawing.Point(288, 625)
        Me.HG_Value_ShipName4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HG_Value_ShipName4.Name = "HG_Value_ShipName4"
        Me.HG_Value_ShipName4.Size = New System.Drawing.Size(408, 28)
        Me.HG_Value_ShipName4.TabIndex = 2191
        Me.HG_Value_ShipName4.Text = "SHIP NAME"
        Me.HG_Value_ShipName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_ShipPic4
        '
        Me.HG_ShipPic4.Location = New System.Drawing.Point(14, 620)
        Me.HG_ShipPic4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HG_ShipPic4.Name = "HG_ShipPic4"
        Me.HG_ShipPic4.Size = New System.Drawing.Size(270, 155)
        Me.HG_ShipPic4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.HG_ShipPic4.TabIndex = 2189
        Me.HG_ShipPic4.TabStop = False
        '
        'HG_Back4
        '
        Me.HG_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Back4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HG_Back4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Back4.ForeColor = System.Drawing.Color.Black
        Me.HG_Back4.Location = New System.Drawing.Point(15, 620)
        Me.HG_Back4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Back4.Name = "HG_Back4"
        Me.HG_Back4.Size = New System.Drawing.Size(1040, 154)
        Me.HG_Back4.TabIndex = 2190
        Me.HG_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HG_Value_Station3
        '
        Me.HG_Value_Station3.AutoEllipsis = True
        Me.HG_Value_Station3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Station3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Station3.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Station3.Location = New System.Drawing.Point(831, 574)
        Me.HG_Value_Station3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Station3.Name = "HG_Value_Station3"
        Me.HG_Value_Station3.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_Station3.TabIndex = 2188
        Me.HG_Value_Station3.Text = "STATION NAME"
        Me.HG_Value_Station3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_StarSystem3
        '
        Me.HG_Value_StarSystem3.AutoEllipsis = True
        Me.HG_Value_StarSystem3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_StarSystem3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_StarSystem3.ForeColor = System.Drawing.Color.White
        Me.HG_Value_StarSystem3.Location = New System.Drawing.Point(831, 546)
        Me.HG_Value_StarSystem3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_StarSystem3.Name = "HG_Value_StarSystem3"
        Me.HG_Value_StarSystem3.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_StarSystem3.TabIndex = 2187
        Me.HG_Value_StarSystem3.Text = "STAR NAME"
        Me.HG_Value_StarSystem3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Distance3
        '
        Me.HG_Value_Distance3.AutoEllipsis = True
        Me.HG_Value_Distance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Distance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Distance3.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Distance3.Location = New System.Drawing.Point(831, 518)
        Me.HG_Value_Distance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Distance3.Name = "HG_Value_Distance3"
        Me.HG_Value_Distance3.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_Distance3.TabIndex = 2186
        Me.HG_Value_Distance3.Text = "88.888 LY"
        Me.HG_Value_Distance3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Value3
        '
        Me.HG_Value_Value3.AutoEllipsis = True
        Me.HG_Value_Value3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Value3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Value3.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Value3.Location = New System.Drawing.Point(458, 574)
        Me.HG_Value_Value3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Value3.Name = "HG_Value_Value3"
        Me.HG_Value_Value3.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_Value3.TabIndex = 2185
        Me.HG_Value_Value3.Text = "0.000.000.000 CR."
        Me.HG_Value_Value3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Mileage3
        '
        Me.HG_Value_Mileage3.AutoEllipsis = True
        Me.HG_Value_Mileage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Mileage3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Mileage3.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Mileage3.Location = New System.Drawing.Point(458, 546)
        Me.HG_Value_Mileage3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Mileage3.Name = "HG_Value_Mileage3"
        Me.HG_Value_Mileage3.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_Mileage3.TabIndex = 2184
        Me.HG_Value_Mileage3.Text = "MILEAGE"
        Me.HG_Value_Mileage3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_Size3
        '
        Me.HG_Value_Size3.AutoEllipsis = True
        Me.HG_Value_Size3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Size3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Size3.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Size3.Location = New System.Drawing.Point(458, 518)
        Me.HG_Value_Size3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Size3.Name = "HG_Value_Size3"
        Me.HG_Value_Size3.Size = New System.Drawing.Size(196, 25)
        Me.HG_Value_Size3.TabIndex = 2183
        Me.HG_Value_Size3.Text = "SHIP SIZE"
        Me.HG_Value_Size3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Station3
        '
        Me.HG_TXT_Station3.AutoEllipsis = True
        Me.HG_TXT_Station3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Station3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Station3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Station3.Location = New System.Drawing.Point(663, 574)
        Me.HG_TXT_Station3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Station3.Name = "HG_TXT_Station3"
        Me.HG_TXT_Station3.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Station3.TabIndex = 2182
        Me.HG_TXT_Station3.Text = "STATION"
        Me.HG_TXT_Station3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_StarSystem3
        '
        Me.HG_TXT_StarSystem3.AutoEllipsis = True
        Me.HG_TXT_StarSystem3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_StarSystem3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_StarSystem3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_StarSystem3.Location = New System.Drawing.Point(663, 546)
        Me.HG_TXT_StarSystem3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_StarSystem3.Name = "HG_TXT_StarSystem3"
        Me.HG_TXT_StarSystem3.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_StarSystem3.TabIndex = 2181
        Me.HG_TXT_StarSystem3.Text = "STAR SYSTEM"
        Me.HG_TXT_StarSystem3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Distance3
        '
        Me.HG_TXT_Distance3.AutoEllipsis = True
        Me.HG_TXT_Distance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Distance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Distance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Distance3.Location = New System.Drawing.Point(663, 518)
        Me.HG_TXT_Distance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Distance3.Name = "HG_TXT_Distance3"
        Me.HG_TXT_Distance3.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Distance3.TabIndex = 2180
        Me.HG_TXT_Distance3.Text = "DISTANCE"
        Me.HG_TXT_Distance3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_SType3
        '
        Me.HG_Value_SType3.AutoEllipsis = True
        Me.HG_Value_SType3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_SType3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_SType3.ForeColor = System.Drawing.Color.White
        Me.HG_Value_SType3.Location = New System.Drawing.Point(678, 454)
        Me.HG_Value_SType3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HG_Value_SType3.Name = "HG_Value_SType3"
        Me.HG_Value_SType3.Size = New System.Drawing.Size(375, 28)
        Me.HG_Value_SType3.TabIndex = 2179
        Me.HG_Value_SType3.Text = "SHIP TYPE"
        Me.HG_Value_SType3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HG_TXT_Value3
        '
        Me.HG_TXT_Value3.AutoEllipsis = True
        Me.HG_TXT_Value3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Value3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Value3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Value3.Location = New System.Drawing.Point(290, 574)
        Me.HG_TXT_Value3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Value3.Name = "HG_TXT_Value3"
        Me.HG_TXT_Value3.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Value3.TabIndex = 2178
        Me.HG_TXT_Value3.Text = "VALUE"
        Me.HG_TXT_Value3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Mileage3
        '
        Me.HG_TXT_Mileage3.AutoEllipsis = True
        Me.HG_TXT_Mileage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Mileage3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Mileage3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Mileage3.Location = New System.Drawing.Point(290, 546)
        Me.HG_TXT_Mileage3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Mileage3.Name = "HG_TXT_Mileage3"
        Me.HG_TXT_Mileage3.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_Mileage3.TabIndex = 2177
        Me.HG_TXT_Mileage3.Text = "MILEAGE"
        Me.HG_TXT_Mileage3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_ShipSize3
        '
        Me.HG_TXT_ShipSize3.AutoEllipsis = True
        Me.HG_TXT_ShipSize3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_ShipSize3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_ShipSize3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_ShipSize3.Location = New System.Drawing.Point(290, 518)
        Me.HG_TXT_ShipSize3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_ShipSize3.Name = "HG_TXT_ShipSize3"
        Me.HG_TXT_ShipSize3.Size = New System.Drawing.Size(159, 25)
        Me.HG_TXT_ShipSize3.TabIndex = 2176
        Me.HG_TXT_ShipSize3.Text = "SHIP SIZE"
        Me.HG_TXT_ShipSize3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_Value_ShipName3
        '
        Me.HG_Value_ShipName3.AutoEllipsis = True
        Me.HG_Value_ShipName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_ShipName3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
