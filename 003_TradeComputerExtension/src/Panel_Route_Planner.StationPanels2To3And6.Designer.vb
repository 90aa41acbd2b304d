Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.HDiv23.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv23.Name = "HDiv23"
        Me.HDiv23.Size = New System.Drawing.Size(330, 3)
        Me.HDiv23.TabIndex = 1507
        Me.HDiv23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv22
        '
        Me.HDiv22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv22.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv22.Location = New System.Drawing.Point(0, 311)
        Me.HDiv22.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv22.Name = "HDiv22"
        Me.HDiv22.Size = New System.Drawing.Size(330, 3)
        Me.HDiv22.TabIndex = 1506
        Me.HDiv22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ProfitTotal2
        '
        Me.Value_ProfitTotal2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_ProfitTotal2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ProfitTotal2.ForeColor = System.Drawing.Color.Lime
        Me.Value_ProfitTotal2.Location = New System.Drawing.Point(0, 877)
        Me.Value_ProfitTotal2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ProfitTotal2.Name = "Value_ProfitTotal2"
        Me.Value_ProfitTotal2.Size = New System.Drawing.Size(330, 46)
        Me.Value_ProfitTotal2.TabIndex = 1479
        Me.Value_ProfitTotal2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationAllegiance2
        '
        Me.Value_StationAllegiance2.AutoEllipsis = True
        Me.Value_StationAllegiance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationAllegiance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationAllegiance2.ForeColor = System.Drawing.Color.Pink
        Me.Value_StationAllegiance2.Location = New System.Drawing.Point(0, 502)
        Me.Value_StationAllegiance2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationAllegiance2.Name = "Value_StationAllegiance2"
        Me.Value_StationAllegiance2.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationAllegiance2.TabIndex = 1477
        Me.Value_StationAllegiance2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSProfit2
        '
        Me.Value_CSProfit2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSProfit2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSProfit2.ForeColor = System.Drawing.Color.White
        Me.Value_CSProfit2.Location = New System.Drawing.Point(170, 828)
        Me.Value_CSProfit2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSProfit2.Name = "Value_CSProfit2"
        Me.Value_CSProfit2.Size = New System.Drawing.Size(160, 46)
        Me.Value_CSProfit2.TabIndex = 1472
        Me.Value_CSProfit2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TravelTime2
        '
        Me.Value_TravelTime2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_TravelTime2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TravelTime2.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Value_TravelTime2.Location = New System.Drawing.Point(0, 452)
        Me.Value_TravelTime2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TravelTime2.Name = "Value_TravelTime2"
        Me.Value_TravelTime2.Size = New System.Drawing.Size(330, 46)
        Me.Value_TravelTime2.TabIndex = 919
        Me.Value_TravelTime2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSPrice2
        '
        Me.Value_CSPrice2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSPrice2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSPrice2.ForeColor = System.Drawing.Color.White
        Me.Value_CSPrice2.Location = New System.Drawing.Point(0, 828)
        Me.Value_CSPrice2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSPrice2.Name = "Value_CSPrice2"
        Me.Value_CSPrice2.Size = New System.Drawing.Size(164, 46)
        Me.Value_CSPrice2.TabIndex = 915
        Me.Value_CSPrice2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSell2
        '
        Me.Value_CSell2.AutoEllipsis = True
        Me.Value_CSell2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSell2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSell2.ForeColor = System.Drawing.Color.Gold
        Me.Value_CSell2.Location = New System.Drawing.Point(0, 782)
        Me.Value_CSell2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSell2.Name = "Value_CSell2"
        Me.Value_CSell2.Size = New System.Drawing.Size(330, 46)
        Me.Value_CSell2.TabIndex = 914
        Me.Value_CSell2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationDistance2
        '
        Me.Value_StationDistance2.AutoEllipsis = True
        Me.Value_StationDistance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationDistance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationDistance2.ForeColor = System.Drawing.Color.SkyBlue
        Me.Value_StationDistance2.Location = New System.Drawing.Point(0, 406)
        Me.Value_StationDistance2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationDistance2.Name = "Value_StationDistance2"
        Me.Value_StationDistance2.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationDistance2.TabIndex = 913
        Me.Value_StationDistance2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_JumpDistance2
        '
        Me.Value_JumpDistance2.AutoEllipsis = True
        Me.Value_JumpDistance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_JumpDistance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_JumpDistance2.ForeColor = System.Drawing.Color.PowderBlue
        Me.Value_JumpDistance2.Location = New System.Drawing.Point(0, 314)
        Me.Value_JumpDistance2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_JumpDistance2.Name = "Value_JumpDistance2"
        Me.Value_JumpDistance2.Size = New System.Drawing.Size(330, 46)
        Me.Value_JumpDistance2.TabIndex = 912
        Me.Value_JumpDistance2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationName2
        '
        Me.Value_StationName2.AutoEllipsis = True
        Me.Value_StationName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationName2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationName2.ForeColor = System.Drawing.Color.White
        Me.Value_StationName2.Location = New System.Drawing.Point(0, 138)
        Me.Value_StationName2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationName2.Name = "Value_StationName2"
        Me.Value_StationName2.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationName2.TabIndex = 911
        Me.Value_StationName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarName2
        '
        Me.Value_StarName2.AutoEllipsis = True
        Me.Value_StarName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarName2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarName2.ForeColor = System.Drawing.Color.White
        Me.Value_StarName2.Location = New System.Drawing.Point(0, 46)
        Me.Value_StarName2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarName2.Name = "Value_StarName2"
        Me.Value_StarName2.Size = New System.Drawing.Size(330, 46)
        Me.Value_StarName2.TabIndex = 910
        Me.Value_StarName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Order2
        '
        Me.Value_Order2.BackColor = System.Drawing.Color.Silver
        Me.Value_Order2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Order2.ForeColor = System.Drawing.Color.Black
        Me.Value_Order2.Location = New System.Drawing.Point(0, 0)
        Me.Value_Order2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Order2.Name = "Value_Order2"
        Me.Value_Order2.Size = New System.Drawing.Size(330, 46)
        Me.Value_Order2.TabIndex = 909
        Me.Value_Order2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationType2
        '
        Me.Value_StationType2.BackColor = System.Drawing.Color.Black
        Me.Value_StationType2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_StationType2.Location = New System.Drawing.Point(0, 188)
        Me.Value_StationType2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Value_StationType2.Name = "Value_StationType2"
        Me.Value_StationType2.Size = New System.Drawing.Size(330, 123)
        Me.Value_StationType2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_StationType2.TabIndex = 1467
        Me.Value_StationType2.TabStop = False
        '
        'Value_CBuy2
        '
        Me.Value_CBuy2.AutoEllipsis = True
        Me.Value_CBuy2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBuy2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBuy2.ForeColor = System.Drawing.Color.Gold
        Me.Value_CBuy2.Location = New System.Drawing.Point(0, 689)
        Me.Value_CBuy2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBuy2.Name = "Value_CBuy2"
        Me.Value_CBuy2.Size = New System.Drawing.Size(330, 46)
        Me.Value_CBuy2.TabIndex = 916
        Me.Value_CBuy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBPrice2
        '
        Me.Value_CBPrice2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBPrice2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBPrice2.ForeColor = System.Drawing.Color.White
        Me.Value_CBPrice2.Location = New System.Drawing.Point(0, 735)
        Me.Value_CBPrice2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBPrice2.Name = "Value_CBPrice2"
        Me.Value_CBPrice2.Size = New System.Drawing.Size(164, 46)
        Me.Value_CBPrice2.TabIndex = 1473
        Me.Value_CBPrice2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBDiscount2
        '
        Me.Value_CBDiscount2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBDiscount2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBDiscount2.ForeColor = System.Drawing.Color.White
        Me.Value_CBDiscount2.Location = New System.Drawing.Point(170, 735)
        Me.Value_CBDiscount2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBDiscount2.Name = "Value_CBDiscount2"
        Me.Value_CBDiscount2.Size = New System.Drawing.Size(160, 46)
        Me.Value_CBDiscount2.TabIndex = 1474
        Me.Value_CBDiscount2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DistEnd2
        '
        Me.Value_DistEnd2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DistEnd2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistEnd2.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.Value_DistEnd2.Location = New System.Drawing.Point(0, 360)
        Me.Value_DistEnd2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_DistEnd2.Name = "Value_DistEnd2"
        Me.Value_DistEnd2.Size = New System.Drawing.Size(330, 46)
        Me.Value_DistEnd2.TabIndex = 1480
        Me.Value_DistEnd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemSecurity2
        '
        Me.Value_SystemSecurity2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SystemSecurity2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemSecurity2.ForeColor = System.Drawing.Color.Crimson
        Me.Value_SystemSecurity2.Location = New System.Drawing.Point(0, 92)
        Me.Value_SystemSecurity2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SystemSecurity2.Name = "Value_SystemSecurity2"
        Me.Value_SystemSecurity2.Size = New System.Drawing.Size(330, 46)
        Me.Value_SystemSecurity2.TabIndex = 920
        Me.Value_SystemSecurity2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DataAge2
        '
        Me.Value_DataAge2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DataAge2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DataAge2.ForeColor = System.Drawing.Color.SpringGreen
        Me.Value_DataAge2.Location = New System.Drawing.Point(0, 640)
        Me.Value_DataAge2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_DataAge2.Name = "Value_DataAge2"
        Me.Value_DataAge2.Size = New System.Drawing.Size(330, 46)
        Me.Value_DataAge2.TabIndex = 918
        Me.Value_DataAge2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationEco2
        '
        Me.Value_StationEco2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationEco2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationEco2.ForeColor = System.Drawing.Color.Moccasin
        Me.Value_StationEco2.Location = New System.Drawing.Point(0, 594)
        Me.Value_StationEco2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationEco2.Name = "Value_StationEco2"
        Me.Value_StationEco2.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationEco2.TabIndex = 1478
        Me.Value_StationEco2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SControl2
        '
        Me.BTN_SControl2.BackColor = System.Drawing.Color.Black
        Me.BTN_SControl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SControl2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SControl2.ForeColor = System.Drawing.Color.White
        Me.BTN_SControl2.Location = New System.Drawing.Point(674, 1192)
        Me.BTN_SControl2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_SControl2.Name = "BTN_SControl2"
        Me.BTN_SControl2.Size = New System.Drawing.Size(330, 47)
        Me.BTN_SControl2.TabIndex = 1514
        Me.BTN_SControl2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Station_Panel3
        '
        Me.Station_Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Station_Panel3.Controls.Add(Me.Value_StationFaction3)
        Me.Station_Panel3.Controls.Add(Me.VDiv32)
        Me.Station_Panel3.Controls.Add(Me.VDiv31)
        Me.Station_Panel3.Controls.Add(Me.HDiv36)
        Me.Station_Panel3.Controls.Add(Me.HDiv35)
        Me.Station_Panel3.Controls.Add(Me.HDiv34)
        Me.Station_Panel3.Controls.Add(Me.HDiv31)
        Me.Station_Panel3.Controls.Add(Me.HDiv33)
        Me.Station_Panel3.Controls.Add(Me.HDiv32)
        Me.Station_Panel3.Controls.Add(Me.Value_ProfitTotal3)
        Me.Station_Panel3.Controls.Add(Me.Value_StationAllegiance3)
        Me.Station_Panel3.Controls.Add(Me.Value_CSProfit3)
        Me.Station_Panel3.Controls.Add(Me.Value_StationType3)
        Me.Station_Panel3.Controls.Add(Me.Value_TravelTime3)
        Me.Station_Panel3.Controls.Add(Me.Value_CSPrice3)
        Me.Station_Panel3.Controls.Add(Me.Value_CSell3)
        Me.Station_Panel3.Controls.Add(Me.Value_StationDistance3)
        Me.Station_Panel3.Controls.Add(Me.Value_JumpDistance3)
        Me.Station_Panel3.Controls.Add(Me.Value_StationName3)
        Me.Station_Panel3.Controls.Add(Me.Value_StarName3)
        Me.Station_Panel3.Controls.Add(Me.Value_Order3)
        Me.Station_Panel3.Controls.Add(Me.Value_CBuy3)
        Me.Station_Panel3.Controls.Add(Me.Value_CBPrice3)
        Me.Station_Panel3.Controls.Add(Me.Value_CBDiscount3)
        Me.Station_Panel3.Controls.Add(Me.Value_DistEnd3)
        Me.Station_Panel3.Controls.Add(Me.Value_StationEco3)
        Me.Station_Panel3.Controls.Add(Me.Value_SystemSecurity3)
        Me.Station_Panel3.Controls.Add(Me.Value_DataAge3)
        Me.Station_Panel3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Station_Panel3.ForeColor = System.Drawing.Color.White
        Me.Station_Panel3.Location = New System.Drawing.Point(1018, 262)
        Me.Station_Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Station_Panel3.Name = "Station_Panel3"
        Me.Station_Panel3.Size = New System.Drawing.Size(330, 926)
        Me.Station_Panel3.TabIndex = 1474
        '
        'Value_StationFaction3
        '
        Me.Value_StationFaction3.AutoEllipsis = True
        Me.Value_StationFaction3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationFaction3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationFaction3.ForeColor = System.Drawing.Color.Violet
        Me.Value_StationFaction3.Location = New System.Drawing.Point(0, 548)
        Me.Value_StationFaction3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationFaction3.Name = "Value_StationFaction3"
        Me.Value_StationFaction3.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationFaction3.TabIndex = 1513
        Me.Value_StationFaction3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv32
        '
        Me.VDiv32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv32.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv32.Location = New System.Drawing.Point(165, 834)
        Me.VDiv32.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv32.Name = "VDiv32"
        Me.VDiv32.Size = New System.Drawing.Size(3, 34)
        Me.VDiv32.TabIndex = 1512
        Me.VDiv32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv31
        '
        Me.VDiv31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv31.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv31.Location = New System.Drawing.Point(165, 742)
        Me.VDiv31.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv31.Name = "VDiv31"
        Me.VDiv31.Size = New System.Drawing.Size(3, 34)
        Me.VDiv31.TabIndex = 1511
        Me.VDiv31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv36
        '
        Me.HDiv36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv36.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv36.Location = New System.Drawing.Point(0, 923)
        Me.HDiv36.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv36.Name = "HDiv36"
        Me.HDiv36.Size = New System.Drawing.Size(330, 3)
        Me.HDiv36.TabIndex = 1510
        Me.HDiv36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv35
        '
        Me.HDiv35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv35.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv35.Location = New System.Drawing.Point(0, 874)
        Me.HDiv35.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv35.Name = "HDiv35"
        Me.HDiv35.Size = New System.Drawing.Size(330, 3)
        Me.HDiv35.TabIndex = 1509
        Me.HDiv35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv34
        '
        Me.HDiv34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv34.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv34.Location = New System.Drawing.Point(0, 686)
        Me.HDiv34.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv34.Name = "HDiv34"
        Me.HDiv34.Size = New System.Drawing.Size(330, 3)
        Me.HDiv34.TabIndex = 1508
        Me.HDiv34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv31
        '
        Me.HDiv31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv31.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv31.Location = New System.Drawing.Point(0, 185)
        Me.HDiv31.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv31.Name = "HDiv31"
        Me.HDiv31.Size = New System.Drawing.Size(330, 3)
        Me.HDiv31.TabIndex = 1505
        Me.HDiv31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv33
        '
        Me.HDiv33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv33.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv33.Location = New System.Drawing.Point(0, 498)
        Me.HDiv33.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv33.Name = "HDiv33"
        Me.HDiv33.Size = New System.Drawing.Size(330, 3)
        Me.HDiv33.TabIndex = 1507
        Me.HDiv33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv32
        '
        Me.HDiv32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv32.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv32.Location = New System.Drawing.Point(0, 311)
        Me.HDiv32.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv32.Name = "HDiv32"
        Me.HDiv32.Size = New System.Drawing.Size(330, 3)
        Me.HDiv32.TabIndex = 1506
        Me.HDiv32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ProfitTotal3
        '
        Me.Value_ProfitTotal3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_ProfitTotal3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ProfitTotal3.ForeColor = System.Drawing.Color.HotPink
        Me.Value_ProfitTotal3.Location = New System.Drawing.Point(0, 877)
        Me.Value_ProfitTotal3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ProfitTotal3.Name = "Value_ProfitTotal3"
        Me.Value_ProfitTotal3.Size = New System.Drawing.Size(330, 46)
        Me.Value_ProfitTotal3.TabIndex = 1480
        Me.Value_ProfitTotal3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationAllegiance3
        '
        Me.Value_StationAllegiance3.AutoEllipsis = True
        Me.Value_StationAllegiance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationAllegiance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationAllegiance3.ForeColor = System.Drawing.Color.Violet
        Me.Value_StationAllegiance3.Location = New System.Drawing.Point(0, 502)
        Me.Value_StationAllegiance3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationAllegiance3.Name = "Value_StationAllegiance3"
        Me.Value_StationAllegiance3.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationAllegiance3.TabIndex = 1478
        Me.Value_StationAllegiance3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSProfit3
        '
        Me.Value_CSProfit3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSProfit3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSProfit3.ForeColor = System.Drawing.Color.LimeGreen
        Me.Value_CSProfit3.Location = New System.Drawing.Point(170, 828)
        Me.Value_CSProfit3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSProfit3.Name = "Value_CSProfit3"
        Me.Value_CSProfit3.Size = New System.Drawing.Size(160, 46)
        Me.Value_CSProfit3.TabIndex = 1472
        Me.Value_CSProfit3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationType3
        '
        Me.Value_StationType3.BackColor = System.Drawing.Color.Black
        Me.Value_StationType3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_StationType3.Location = New System.Drawing.Point(0, 188)
        Me.Value_StationType3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Value_StationType3.Name = "Value_StationType3"
        Me.Value_StationType3.Size = New System.Drawing.Size(330, 123)
        Me.Value_StationType3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_StationType3.TabIndex = 1467
        Me.Value_StationType3.TabStop = False
        '
        'Value_TravelTime3
        '
        Me.Value_TravelTime3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_TravelTime3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TravelTime3.ForeColor = System.Drawing.Color.Chocolate
        Me.Value_TravelTime3.Location = New System.Drawing.Point(0, 452)
        Me.Value_TravelTime3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TravelTime3.Name = "Value_TravelTime3"
        Me.Value_TravelTime3.Size = New System.Drawing.Size(330, 46)
        Me.Value_TravelTime3.TabIndex = 919
        Me.Value_TravelTime3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSPrice3
        '
        Me.Value_CSPrice3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSPrice3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSPrice3.ForeColor = System.Drawing.Color.White
        Me.Value_CSPrice3.Location = New System.Drawing.Point(0, 828)
        Me.Value_CSPrice3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSPrice3.Name = "Value_CSPrice3"
        Me.Value_CSPrice3.Size = New System.Drawing.Size(164, 46)
        Me.Value_CSPrice3.TabIndex = 915
        Me.Value_CSPrice3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSell3
        '
        Me.Value_CSell3.AutoEllipsis = True
        Me.Value_CSell3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSell3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSell3.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Value_CSell3.Location = New System.Drawing.Point(0, 782)
        Me.Value_CSell3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSell3.Name = "Value_CSell3"
        Me.Value_CSell3.Size = New System.Drawing.Size(330, 46)
        Me.Value_CSell3.TabIndex = 914
        Me.Value_CSell3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationDistance3
        '
        Me.Value_StationDistance3.AutoEllipsis = True
        Me.Value_StationDistance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationDistance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationDistance3.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.Value_StationDistance3.Location = New System.Drawing.Point(0, 406)
        Me.Value_StationDistance3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationDistance3.Name = "Value_StationDistance3"
        Me.Value_StationDistance3.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationDistance3.TabIndex = 913
        Me.Value_StationDistance3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_JumpDistance3
        '
        Me.Value_JumpDistance3.AutoEllipsis = True
        Me.Value_JumpDistance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_JumpDistance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_JumpDistance3.ForeColor = System.Drawing.Color.Aqua
        Me.Value_JumpDistance3.Location = New System.Drawing.Point(0, 314)
        Me.Value_JumpDistance3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_JumpDistance3.Name = "Value_JumpDistance3"
        Me.Value_JumpDistance3.Size = New System.Drawing.Size(330, 46)
        Me.Value_JumpDistance3.TabIndex = 912
        Me.Value_JumpDistance3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationName3
        '
        Me.Value_StationName3.AutoEllipsis = True
        Me.Value_StationName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationName3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationName3.ForeColor = System.Drawing.Color.White
        Me.Value_StationName3.Location = New System.Drawing.Point(0, 138)
        Me.Value_StationName3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationName3.Name = "Value_StationName3"
        Me.Value_StationName3.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationName3.TabIndex = 911
        Me.Value_StationName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarName3
        '
        Me.Value_StarName3.AutoEllipsis = True
        Me.Value_StarName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarName3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarName3.ForeColor = System.Drawing.Color.White
        Me.Value_StarName3.Location = New System.Drawing.Point(0, 46)
        Me.Value_StarName3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarName3.Name = "Value_StarName3"
        Me.Value_StarName3.Size = New System.Drawing.Size(330, 46)
        Me.Value_StarName3.TabIndex = 910
        Me.Value_StarName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Order3
        '
        Me.Value_Order3.BackColor = System.Drawing.Color.Silver
        Me.Value_Order3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Order3.ForeColor = System.Drawing.Color.Black
        Me.Value_Order3.Location = New System.Drawing.Point(0, 0)
        Me.Value_Order3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Order3.Name = "Value_Order3"
        Me.Value_Order3.Size = New System.Drawing.Size(330, 46)
        Me.Value_Order3.TabIndex = 909
        Me.Value_Order3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBuy3
        '
        Me.Value_CBuy3.AutoEllipsis = True
        Me.Value_CBuy3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBuy3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBuy3.ForeColor = System.Drawing.Color.HotPink
        Me.Value_CBuy3.Location = New System.Drawing.Point(0, 689)
        Me.Value_CBuy3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBuy3.Name = "Value_CBuy3"
        Me.Value_CBuy3.Size = New System.Drawing.Size(330, 46)
        Me.Value_CBuy3.TabIndex = 916
        Me.Value_CBuy3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBPrice3
        '
        Me.Value_CBPrice3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBPrice3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBPrice3.ForeColor = System.Drawing.Color.White
        Me.Value_CBPrice3.Location = New System.Drawing.Point(0, 735)
        Me.Value_CBPrice3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBPrice3.Name = "Value_CBPrice3"
        Me.Value_CBPrice3.Size = New System.Drawing.Size(164, 46)
        Me.Value_CBPrice3.TabIndex = 1473
        Me.Value_CBPrice3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBDiscount3
        '
        Me.Value_CBDiscount3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBDiscount3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBDiscount3.ForeColor = System.Drawing.Color.LimeGreen
        Me.Value_CBDiscount3.Location = New System.Drawing.Point(170, 735)
        Me.Value_CBDiscount3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBDiscount3.Name = "Value_CBDiscount3"
        Me.Value_CBDiscount3.Size = New System.Drawing.Size(160, 46)
        Me.Value_CBDiscount3.TabIndex = 1474
        Me.Value_CBDiscount3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DistEnd3
        '
        Me.Value_DistEnd3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DistEnd3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistEnd3.ForeColor = System.Drawing.Color.HotPink
        Me.Value_DistEnd3.Location = New System.Drawing.Point(0, 360)
        Me.Value_DistEnd3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_DistEnd3.Name = "Value_DistEnd3"
        Me.Value_DistEnd3.Size = New System.Drawing.Size(330, 46)
        Me.Value_DistEnd3.TabIndex = 1481
        Me.Value_DistEnd3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationEco3
        '
        Me.Value_StationEco3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationEco3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationEco3.ForeColor = System.Drawing.Color.Yellow
        Me.Value_StationEco3.Location = New System.Drawing.Point(0, 594)
        Me.Value_StationEco3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationEco3.Name = "Value_StationEco3"
        Me.Value_StationEco3.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationEco3.TabIndex = 1479
        Me.Value_StationEco3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemSecurity3
        '
        Me.Value_SystemSecurity3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SystemSecurity3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemSecurity3.ForeColor = System.Drawing.Color.Crimson
        Me.Value_SystemSecurity3.Location = New System.Drawing.Point(0, 92)
        Me.Value_SystemSecurity3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SystemSecurity3.Name = "Value_SystemSecurity3"
        Me.Value_SystemSecurity3.Size = New System.Drawing.Size(330, 46)
        Me.Value_SystemSecurity3.TabIndex = 920
        Me.Value_SystemSecurity3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DataAge3
        '
        Me.Value_DataAge3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DataAge3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DataAge3.ForeColor = System.Drawing.Color.SpringGreen
        Me.Value_DataAge3.Location = New System.Drawing.Point(0, 640)
        Me.Value_DataAge3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_DataAge3.Name = "Value_DataAge3"
        Me.Value_DataAge3.Size = New System.Drawing.Size(330, 46)
        Me.Value_DataAge3.TabIndex = 918
        Me.Value_DataAge3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SControl3
        '
        Me.BTN_SControl3.BackColor = System.Drawing.Color.Black
        Me.BTN_SControl3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SControl3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SControl3.ForeColor = System.Drawing.Color.White
        Me.BTN_SControl3.Location = New System.Drawing.Point(1018, 1192)
        Me.BTN_SControl3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_SControl3.Name = "BTN_SControl3"
        Me.BTN_SControl3.Size = New System.Drawing.Size(330, 47)
        Me.BTN_SControl3.TabIndex = 1514
        Me.BTN_SControl3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Station_Panel6
        '
        Me.Station_Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Station_Panel6.Controls.Add(Me.Value_StationFaction6)
        Me.Station_Panel6.Controls.Add(Me.VDiv62)
        Me.Station_Panel6.Controls.Add(Me.VDiv61)
        Me.Station_Panel6.Controls.Add(Me.HDiv66)
        Me.Station_Panel6.Controls.Add(Me.HDiv65)
        Me.Station_Panel6.Controls.Add(Me.HDiv64)
        Me.Station_Panel6.Controls.Add(Me.HDiv61)
        Me.Station_Panel6.Controls.Add(Me.HDiv63)
        Me.Station_Panel6.Controls.Add(Me.HDiv62)
        Me.Station_Panel6.Controls.Add(Me.Value_ProfitTotal6)
        Me.Station_Panel6.Controls.Add(Me.Value_StationAllegiance6)
        Me.Station_Panel6.Controls.Add(Me.Value_CSProfit6)
        Me.Station_Panel6.Controls.Add(Me.Value_StationType6)
        Me.Station_Panel6.Controls.Add(Me.Value_TravelTime6)
        Me.Station_Panel6.Controls.Add(Me.Value_CSPrice6)
        Me.Station_Panel6.Controls.Add(Me.Value_CSell6)
        Me.Station_Panel6.Controls.Add(Me.Value_StationDistance6)
        Me.Station_Panel6.Controls.Add(Me.Value_JumpDistance6)
        Me.Station_Panel6.Controls.Add(Me.Value_StationName6)
        Me.Station_Panel6.Controls.Add(Me.Value_StarName6)
        Me.Station_Panel6.Controls.Add(Me.Value_Order6)
        Me.Station_Panel6.Controls.Add(Me.Value_CBuy6)
        Me.Station_Panel6.Controls.Add(Me.Value_CBPrice6)
        Me.Station_Panel6.Controls.Add(Me.Value_CBDiscount6)
        Me.Station_Panel6.Controls.Add(Me.Value_DistEnd6)
        Me.Station_Panel6.Controls.Add(Me.Value_StationEco6)
        Me.Station_Panel6.Controls.Add(Me.Value_SystemSecurity6)
        Me.Station_Panel6.Controls.Add(Me.Value_DataAge6)
        Me.Station_Panel6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Station_Panel6.ForeColor = System.Drawing.Color.White
        Me.Station_Panel6.Location = New System.Drawing.Point(2054, 262)
        Me.Station_Panel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Station_Panel6.Name = "Station_Panel6"
        Me.Station_Panel6.Size = New System.Drawing.Size(330, 926)
        Me.Station_Panel6.TabIndex = 1477
        '
        'Value_StationFaction6
        '
        Me.Value_StationFaction6.AutoEllipsis = True
        Me.Value_StationFaction6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationFaction6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationFaction6.ForeColor = System.Drawing.Color.Violet
        Me.Value_StationFaction6.Location = New System.Drawing.Point(0, 548)
        Me.Value_StationFaction6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationFaction6.Name = "Value_StationFaction6"
        Me.Value_StationFaction6.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationFaction6.TabIndex = 1513
        Me.Value_StationFaction6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv62
        '
        Me.VDiv62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv62.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv62.Location = New System.Drawing.Point(165, 834)
        Me.VDiv62.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv62.Name = "VDiv62"
        Me.VDiv62.Size = New System.Drawing.Size(3, 34)
        Me.VDiv62.TabIndex = 1512
        Me.VDiv62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv61
        '
        Me.VDiv61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv61.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv61.Location = New System.Drawing.Point(165, 742)
        Me.VDiv61.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv61.Name = "VDiv61"
        Me.VDiv61.Size = New System.Drawing.Size(3, 34)
        Me.VDiv61.TabIndex = 1511
        Me.VDiv61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv66
        '
        Me.HDiv66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv66.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv66.Location = New System.Drawing.Point(0, 923)
        Me.HDiv66.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv66.Name = "HDiv66"
        Me.HDiv66.Size = New System.Drawing.Size(330, 3)
        Me.HDiv66.TabIndex = 1510
        Me.HDiv66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv65
        '
        Me.HDiv65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv65.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv65.Location = New System.Drawing.Point(0, 874)
        Me.HDiv65.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv65.Name = "HDiv65"
        Me.HDiv65.Size = New System.Drawing.Size(330, 3)
        Me.HDiv65.TabIndex = 1509
        Me.HDiv65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv64
        '
        Me.HDiv64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv64.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv64.Location = New System.Drawing.Point(0, 686)
        Me.HDiv64.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv64.Name = "HDiv64"
        Me.HDiv64.Size = New System.Drawing.Size(330, 3)
        Me.HDiv64.TabIndex = 1508
        Me.HDiv64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv61
        '
        Me.HDiv61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv61.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv61.Location = New System.Drawing.Point(0, 185)
        Me.HDiv61.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv61.Name = "HDiv61"
        Me.HDiv61.Size = New System.Drawing.Size(330, 3)
        Me.HDiv61.TabIndex = 1505
        Me.HDiv61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv63
        '
        Me.HDiv63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv63.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv63.Location = New System.Drawing.Point(0, 498)
        Me.HDiv63.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv63.Name = "HDiv63"
        Me.HDiv63.Size = New System.Drawing.Size(330, 3)
        Me.HDiv63.TabIndex = 1507
        Me.HDiv63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv62
        '
        Me.HDiv62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv62.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv62.Location = New System.Drawing.Point(0, 311)
        Me.HDiv62.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv62.Name = "HDiv62"
        Me.HDiv62.Size = New System.Drawing.Size(330, 3)
        Me.HDiv62.TabIndex = 1506
        Me.HDiv62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ProfitTotal6
        '
        Me.Value_ProfitTotal6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_ProfitTotal6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ProfitTotal6.ForeColor = System.Drawing.Color.HotPink
        Me.Value_ProfitTotal6.Location = New System.Drawing.Point(0, 877)
        Me.Value_ProfitTotal6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ProfitTotal6.Name = "Value_ProfitTotal6"
        Me.Value_ProfitTotal6.Size = New System.Drawing.Size(330, 46)
        Me.Value_ProfitTotal6.TabIndex = 1479
        Me.Value_ProfitTotal6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationAllegiance6
        '
        Me.Value_StationAllegiance6.AutoEllipsis = True
        Me.Value_StationAllegiance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationAllegiance6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationAllegiance6.ForeColor = System.Drawing.Color.Violet
        Me.Value_StationAllegiance6.Location = New System.Drawing.Point(0, 502)
        Me.Value_StationAllegiance6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationAllegiance6.Name = "Value_StationAllegiance6"
        Me.Value_StationAllegiance6.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationAllegiance6.TabIndex = 1477
        Me.Value_StationAllegiance6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSProfit6
        '
        Me.Value_CSProfit6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSProfit6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSProfit6.ForeColor = System.Drawing.Color.LimeGreen
        Me.Value_CSProfit6.Location = New System.Drawing.Point(170, 828)
        Me.Value_CSProfit6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSProfit6.Name = "Value_CSProfit6"
        Me.Value_CSProfit6.Size = New System.Drawing.Size(160, 46)
        Me.Value_CSProfit6.TabIndex = 1472
        Me.Value_CSProfit6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationType6
        '
        Me.Value_StationType6.BackColor = System.Drawing.Color.Black
        Me.Value_StationType6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_StationType6.Location = New System.Drawing.Point(0, 188)
        Me.Value_StationType6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Value_StationType6.Name = "Value_StationType6"
        Me.Value_StationType6.Size = New System.Drawing.Size(330, 123)
        Me.Value_StationType6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_StationType6.TabIndex = 1467
        Me.Value_StationType6.TabStop = False
        '
        'Value_TravelTime6
        '
        Me.Value_TravelTime6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_TravelTime6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TravelTime6.ForeColor = System.Drawing.Color.Chocolate
        Me.Value_TravelTime6.Location = New System.Drawing.Point(0, 452)
        Me.Value_TravelTime6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TravelTime6.Name = "Value_TravelTime6"
        Me.Value_TravelTime6.Size = New System.Drawing.Size(330, 46)
        Me.Value_TravelTime6.TabIndex = 919
        Me.Value_TravelTime6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSPrice6
        '
        Me.Value_CSPrice6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSPrice6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSPrice6.ForeColor = System.Drawing.Color.White
        Me.Value_CSPrice6.Location = New System.Drawing.Point(0, 828)
        Me.Value_CSPrice6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSPrice6.Name = "Value_CSPrice6"
        Me.Value_CSPrice6.Size = New System.Drawing.Size(164, 46)
        Me.Value_CSPrice6.TabIndex = 915
        Me.Value_CSPrice6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSell6
        '
        Me.Value_CSell6.AutoEllipsis = True
        Me.Value_CSell6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSell6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSell6.ForeColor = System.Drawing.Color.HotPink
        Me.Value_CSell6.Location = New System.Drawing.Point(0, 782)
        Me.Value_CSell6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSell6.Name = "Value_CSell6"
        Me.Value_CSell6.Size = New System.Drawing.Size(330, 46)
        Me.Value_CSell6.TabIndex = 914
        Me.Value_CSell6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationDistance6
        '
        Me.Value_StationDistance6.AutoEllipsis = True
        Me.Value_StationDistance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationDistance6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationDistance6.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.Value_StationDistance6.Location = New System.Drawing.Point(0, 406)
        Me.Value_StationDistance6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationDistance6.Name = "Value_StationDistance6"
        Me.Value_StationDistance6.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationDistance6.TabIndex = 913
        Me.Value_StationDistance6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_JumpDistance6
        '
        Me.Value_JumpDistance6.AutoEllipsis = True
        Me.Value_JumpDistance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_JumpDistance6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_JumpDistance6.ForeColor = System.Drawing.Color.Aqua
        Me.Value_JumpDistance6.Location = New System.Drawing.Point(0, 314)
        Me.Value_JumpDistance6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_JumpDistance6.Name = "Value_JumpDistance6"
        Me.Value_JumpDistance6.Size = New System.Drawing.Size(330, 46)
        Me.Value_JumpDistance6.TabIndex = 912
        Me.Value_JumpDistance6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationName6
        '
        Me.Value_StationName6.AutoEllipsis = True
        Me.Value_StationName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationName6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationName6.ForeColor = System.Drawing.Color.White
        Me.Value_StationName6.Location = New System.Drawing.Point(0, 138)
        Me.Value_StationName6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationName6.Name = "Value_StationName6"
        Me.Value_StationName6.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationName6.TabIndex = 911
        Me.Value_StationName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarName6
        '
        Me.Value_StarName6.AutoEllipsis = True
        Me.Value_StarName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarName6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarName6.ForeColor = System.Drawing.Color.White
        Me.Value_StarName6.Location = New System.Drawing.Point(0, 46)
        Me.Value_StarName6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarName6.Name = "Value_StarName6"
        Me.Value_StarName6.Size = New System.Drawing.Size(330, 46)
        Me.Value_StarName6.TabIndex = 910
        Me.Value_StarName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Order6
        '
        Me.Value_Order6.BackColor = System.Drawing.Color.Gold
        Me.Value_Order6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_Order6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Order6.ForeColor = System.Drawing.Color.Black
        Me.Value_Order6.Location = New System.Drawing.Point(0, 0)
        Me.Value_Order6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Order6.Name = "Value_Order6"
        Me.Value_Order6.Size = New System.Drawing.Size(329, 45)
        Me.Value_Order6.TabIndex = 909
        Me.Value_Order6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBuy6
        '
        Me.Value_CBuy6.AutoEllipsis = True
        Me.Value_CBuy6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBuy6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBuy6.ForeColor = System.Drawing.Color.White
        Me.Value_CBuy6.Location = New System.Drawing.Point(0, 689)
        Me.Value_CBuy6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBuy6.Name = "Value_CBuy6"
        Me.Value_CBuy6.Size = New System.Drawing.Size(330, 46)
        Me.Value_CBuy6.TabIndex = 916
        Me.Value_CBuy6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBPrice6
        '
        Me.Value_CBPrice6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBPrice6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBPrice6.ForeColor = System.Drawing.Color.White
        Me.Value_CBPrice6.Location = New System.Drawing.Point(0, 735)
        Me.Value_CBPrice6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBPrice6.Name = "Value_CBPrice6"
        Me.Value_CBPrice6.Size = New System.Drawing.Size(164, 46)
        Me.Value_CBPrice6.TabIndex = 1473
        Me.Value_CBPrice6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBDiscount6
        '
        Me.Value_CBDiscount6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
    End Sub
End Class
