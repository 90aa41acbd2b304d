Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'Value_CBDiscount6
        '
        Me.Value_CBDiscount6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBDiscount6.ForeColor = System.Drawing.Color.White
        Me.Value_CBDiscount6.Location = New System.Drawing.Point(170, 735)
        Me.Value_CBDiscount6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBDiscount6.Name = "Value_CBDiscount6"
        Me.Value_CBDiscount6.Size = New System.Drawing.Size(160, 46)
        Me.Value_CBDiscount6.TabIndex = 1474
        Me.Value_CBDiscount6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DistEnd6
        '
        Me.Value_DistEnd6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DistEnd6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistEnd6.ForeColor = System.Drawing.Color.HotPink
        Me.Value_DistEnd6.Location = New System.Drawing.Point(0, 360)
        Me.Value_DistEnd6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_DistEnd6.Name = "Value_DistEnd6"
        Me.Value_DistEnd6.Size = New System.Drawing.Size(330, 46)
        Me.Value_DistEnd6.TabIndex = 1480
        Me.Value_DistEnd6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationEco6
        '
        Me.Value_StationEco6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationEco6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationEco6.ForeColor = System.Drawing.Color.Yellow
        Me.Value_StationEco6.Location = New System.Drawing.Point(0, 594)
        Me.Value_StationEco6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationEco6.Name = "Value_StationEco6"
        Me.Value_StationEco6.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationEco6.TabIndex = 1478
        Me.Value_StationEco6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemSecurity6
        '
        Me.Value_SystemSecurity6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SystemSecurity6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemSecurity6.ForeColor = System.Drawing.Color.Green
        Me.Value_SystemSecurity6.Location = New System.Drawing.Point(0, 92)
        Me.Value_SystemSecurity6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SystemSecurity6.Name = "Value_SystemSecurity6"
        Me.Value_SystemSecurity6.Size = New System.Drawing.Size(330, 46)
        Me.Value_SystemSecurity6.TabIndex = 920
        Me.Value_SystemSecurity6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DataAge6
        '
        Me.Value_DataAge6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DataAge6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DataAge6.ForeColor = System.Drawing.Color.SpringGreen
        Me.Value_DataAge6.Location = New System.Drawing.Point(0, 640)
        Me.Value_DataAge6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_DataAge6.Name = "Value_DataAge6"
        Me.Value_DataAge6.Size = New System.Drawing.Size(330, 46)
        Me.Value_DataAge6.TabIndex = 918
        Me.Value_DataAge6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SControl6
        '
        Me.BTN_SControl6.BackColor = System.Drawing.Color.Black
        Me.BTN_SControl6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SControl6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SControl6.ForeColor = System.Drawing.Color.White
        Me.BTN_SControl6.Location = New System.Drawing.Point(2054, 1192)
        Me.BTN_SControl6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_SControl6.Name = "BTN_SControl6"
        Me.BTN_SControl6.Size = New System.Drawing.Size(330, 47)
        Me.BTN_SControl6.TabIndex = 1514
        Me.BTN_SControl6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Station_Panel5
        '
        Me.Station_Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Station_Panel5.Controls.Add(Me.Value_StationFaction5)
        Me.Station_Panel5.Controls.Add(Me.VDiv52)
        Me.Station_Panel5.Controls.Add(Me.VDiv51)
        Me.Station_Panel5.Controls.Add(Me.HDiv56)
        Me.Station_Panel5.Controls.Add(Me.HDiv55)
        Me.Station_Panel5.Controls.Add(Me.HDiv54)
        Me.Station_Panel5.Controls.Add(Me.HDiv51)
        Me.Station_Panel5.Controls.Add(Me.HDiv53)
        Me.Station_Panel5.Controls.Add(Me.HDiv52)
        Me.Station_Panel5.Controls.Add(Me.Value_ProfitTotal5)
        Me.Station_Panel5.Controls.Add(Me.Value_StationAllegiance5)
        Me.Station_Panel5.Controls.Add(Me.Value_CSProfit5)
        Me.Station_Panel5.Controls.Add(Me.Value_StationType5)
        Me.Station_Panel5.Controls.Add(Me.Value_TravelTime5)
        Me.Station_Panel5.Controls.Add(Me.Value_CSPrice5)
        Me.Station_Panel5.Controls.Add(Me.Value_CSell5)
        Me.Station_Panel5.Controls.Add(Me.Value_StationDistance5)
        Me.Station_Panel5.Controls.Add(Me.Value_JumpDistance5)
        Me.Station_Panel5.Controls.Add(Me.Value_StationName5)
        Me.Station_Panel5.Controls.Add(Me.Value_StarName5)
        Me.Station_Panel5.Controls.Add(Me.Value_Order5)
        Me.Station_Panel5.Controls.Add(Me.Value_CBuy5)
        Me.Station_Panel5.Controls.Add(Me.Value_CBPrice5)
        Me.Station_Panel5.Controls.Add(Me.Value_CBDiscount5)
        Me.Station_Panel5.Controls.Add(Me.Value_DistEnd5)
        Me.Station_Panel5.Controls.Add(Me.Value_StationEco5)
        Me.Station_Panel5.Controls.Add(Me.Value_SystemSecurity5)
        Me.Station_Panel5.Controls.Add(Me.Value_DataAge5)
        Me.Station_Panel5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Station_Panel5.ForeColor = System.Drawing.Color.White
        Me.Station_Panel5.Location = New System.Drawing.Point(1708, 262)
        Me.Station_Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Station_Panel5.Name = "Station_Panel5"
        Me.Station_Panel5.Size = New System.Drawing.Size(330, 926)
        Me.Station_Panel5.TabIndex = 1476
        '
        'Value_StationFaction5
        '
        Me.Value_StationFaction5.AutoEllipsis = True
        Me.Value_StationFaction5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationFaction5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationFaction5.ForeColor = System.Drawing.Color.Violet
        Me.Value_StationFaction5.Location = New System.Drawing.Point(0, 548)
        Me.Value_StationFaction5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationFaction5.Name = "Value_StationFaction5"
        Me.Value_StationFaction5.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationFaction5.TabIndex = 1513
        Me.Value_StationFaction5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv52
        '
        Me.VDiv52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv52.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv52.Location = New System.Drawing.Point(165, 834)
        Me.VDiv52.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv52.Name = "VDiv52"
        Me.VDiv52.Size = New System.Drawing.Size(3, 34)
        Me.VDiv52.TabIndex = 1512
        Me.VDiv52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv51
        '
        Me.VDiv51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv51.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv51.Location = New System.Drawing.Point(165, 742)
        Me.VDiv51.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv51.Name = "VDiv51"
        Me.VDiv51.Size = New System.Drawing.Size(3, 34)
        Me.VDiv51.TabIndex = 1511
        Me.VDiv51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv56
        '
        Me.HDiv56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv56.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv56.Location = New System.Drawing.Point(0, 923)
        Me.HDiv56.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv56.Name = "HDiv56"
        Me.HDiv56.Size = New System.Drawing.Size(330, 3)
        Me.HDiv56.TabIndex = 1510
        Me.HDiv56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv55
        '
        Me.HDiv55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv55.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv55.Location = New System.Drawing.Point(0, 874)
        Me.HDiv55.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv55.Name = "HDiv55"
        Me.HDiv55.Size = New System.Drawing.Size(330, 3)
        Me.HDiv55.TabIndex = 1509
        Me.HDiv55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv54
        '
        Me.HDiv54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv54.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv54.Location = New System.Drawing.Point(0, 686)
        Me.HDiv54.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv54.Name = "HDiv54"
        Me.HDiv54.Size = New System.Drawing.Size(330, 3)
        Me.HDiv54.TabIndex = 1508
        Me.HDiv54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv51
        '
        Me.HDiv51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv51.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv51.Location = New System.Drawing.Point(0, 185)
        Me.HDiv51.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv51.Name = "HDiv51"
        Me.HDiv51.Size = New System.Drawing.Size(330, 3)
        Me.HDiv51.TabIndex = 1505
        Me.HDiv51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv53
        '
        Me.HDiv53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv53.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv53.Location = New System.Drawing.Point(0, 498)
        Me.HDiv53.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv53.Name = "HDiv53"
        Me.HDiv53.Size = New System.Drawing.Size(330, 3)
        Me.HDiv53.TabIndex = 1507
        Me.HDiv53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv52
        '
        Me.HDiv52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv52.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv52.Location = New System.Drawing.Point(0, 311)
        Me.HDiv52.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv52.Name = "HDiv52"
        Me.HDiv52.Size = New System.Drawing.Size(330, 3)
        Me.HDiv52.TabIndex = 1506
        Me.HDiv52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ProfitTotal5
        '
        Me.Value_ProfitTotal5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_ProfitTotal5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ProfitTotal5.ForeColor = System.Drawing.Color.HotPink
        Me.Value_ProfitTotal5.Location = New System.Drawing.Point(0, 877)
        Me.Value_ProfitTotal5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ProfitTotal5.Name = "Value_ProfitTotal5"
        Me.Value_ProfitTotal5.Size = New System.Drawing.Size(330, 46)
        Me.Value_ProfitTotal5.TabIndex = 1479
        Me.Value_ProfitTotal5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationAllegiance5
        '
        Me.Value_StationAllegiance5.AutoEllipsis = True
        Me.Value_StationAllegiance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationAllegiance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationAllegiance5.ForeColor = System.Drawing.Color.Violet
        Me.Value_StationAllegiance5.Location = New System.Drawing.Point(0, 502)
        Me.Value_StationAllegiance5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationAllegiance5.Name = "Value_StationAllegiance5"
        Me.Value_StationAllegiance5.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationAllegiance5.TabIndex = 1477
        Me.Value_StationAllegiance5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSProfit5
        '
        Me.Value_CSProfit5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSProfit5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSProfit5.ForeColor = System.Drawing.Color.LimeGreen
        Me.Value_CSProfit5.Location = New System.Drawing.Point(170, 828)
        Me.Value_CSProfit5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSProfit5.Name = "Value_CSProfit5"
        Me.Value_CSProfit5.Size = New System.Drawing.Size(160, 46)
        Me.Value_CSProfit5.TabIndex = 1472
        Me.Value_CSProfit5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationType5
        '
        Me.Value_StationType5.BackColor = System.Drawing.Color.Black
        Me.Value_StationType5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_StationType5.Location = New System.Drawing.Point(0, 188)
        Me.Value_StationType5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Value_StationType5.Name = "Value_StationType5"
        Me.Value_StationType5.Size = New System.Drawing.Size(330, 123)
        Me.Value_StationType5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_StationType5.TabIndex = 1467
        Me.Value_StationType5.TabStop = False
        '
        'Value_TravelTime5
        '
        Me.Value_TravelTime5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_TravelTime5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TravelTime5.ForeColor = System.Drawing.Color.Chocolate
        Me.Value_TravelTime5.Location = New System.Drawing.Point(0, 452)
        Me.Value_TravelTime5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TravelTime5.Name = "Value_TravelTime5"
        Me.Value_TravelTime5.Size = New System.Drawing.Size(330, 46)
        Me.Value_TravelTime5.TabIndex = 919
        Me.Value_TravelTime5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSPrice5
        '
        Me.Value_CSPrice5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSPrice5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSPrice5.ForeColor = System.Drawing.Color.White
        Me.Value_CSPrice5.Location = New System.Drawing.Point(0, 828)
        Me.Value_CSPrice5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSPrice5.Name = "Value_CSPrice5"
        Me.Value_CSPrice5.Size = New System.Drawing.Size(164, 46)
        Me.Value_CSPrice5.TabIndex = 915
        Me.Value_CSPrice5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSell5
        '
        Me.Value_CSell5.AutoEllipsis = True
        Me.Value_CSell5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSell5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSell5.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Value_CSell5.Location = New System.Drawing.Point(0, 782)
        Me.Value_CSell5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSell5.Name = "Value_CSell5"
        Me.Value_CSell5.Size = New System.Drawing.Size(330, 46)
        Me.Value_CSell5.TabIndex = 914
        Me.Value_CSell5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationDistance5
        '
        Me.Value_StationDistance5.AutoEllipsis = True
        Me.Value_StationDistance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationDistance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationDistance5.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.Value_StationDistance5.Location = New System.Drawing.Point(0, 406)
        Me.Value_StationDistance5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationDistance5.Name = "Value_StationDistance5"
        Me.Value_StationDistance5.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationDistance5.TabIndex = 913
        Me.Value_StationDistance5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_JumpDistance5
        '
        Me.Value_JumpDistance5.AutoEllipsis = True
        Me.Value_JumpDistance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_JumpDistance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_JumpDistance5.ForeColor = System.Drawing.Color.Aqua
        Me.Value_JumpDistance5.Location = New System.Drawing.Point(0, 314)
        Me.Value_JumpDistance5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_JumpDistance5.Name = "Value_JumpDistance5"
        Me.Value_JumpDistance5.Size = New System.Drawing.Size(330, 46)
        Me.Value_JumpDistance5.TabIndex = 912
        Me.Value_JumpDistance5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationName5
        '
        Me.Value_StationName5.AutoEllipsis = True
        Me.Value_StationName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationName5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationName5.ForeColor = System.Drawing.Color.White
        Me.Value_StationName5.Location = New System.Drawing.Point(0, 138)
        Me.Value_StationName5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationName5.Name = "Value_StationName5"
        Me.Value_StationName5.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationName5.TabIndex = 911
        Me.Value_StationName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarName5
        '
        Me.Value_StarName5.AutoEllipsis = True
        Me.Value_StarName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarName5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarName5.ForeColor = System.Drawing.Color.White
        Me.Value_StarName5.Location = New System.Drawing.Point(0, 46)
        Me.Value_StarName5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarName5.Name = "Value_StarName5"
        Me.Value_StarName5.Size = New System.Drawing.Size(330, 46)
        Me.Value_StarName5.TabIndex = 910
        Me.Value_StarName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Order5
        '
        Me.Value_Order5.BackColor = System.Drawing.Color.Silver
        Me.Value_Order5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Order5.ForeColor = System.Drawing.Color.Black
        Me.Value_Order5.Location = New System.Drawing.Point(0, 0)
        Me.Value_Order5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Order5.Name = "Value_Order5"
        Me.Value_Order5.Size = New System.Drawing.Size(330, 46)
        Me.Value_Order5.TabIndex = 909
        Me.Value_Order5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBuy5
        '
        Me.Value_CBuy5.AutoEllipsis = True
        Me.Value_CBuy5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBuy5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBuy5.ForeColor = System.Drawing.Color.HotPink
        Me.Value_CBuy5.Location = New System.Drawing.Point(0, 689)
        Me.Value_CBuy5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBuy5.Name = "Value_CBuy5"
        Me.Value_CBuy5.Size = New System.Drawing.Size(330, 46)
        Me.Value_CBuy5.TabIndex = 916
        Me.Value_CBuy5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBPrice5
        '
        Me.Value_CBPrice5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBPrice5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBPrice5.ForeColor = System.Drawing.Color.White
        Me.Value_CBPrice5.Location = New System.Drawing.Point(0, 735)
        Me.Value_CBPrice5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBPrice5.Name = "Value_CBPrice5"
        Me.Value_CBPrice5.Size = New System.Drawing.Size(164, 46)
        Me.Value_CBPrice5.TabIndex = 1473
        Me.Value_CBPrice5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBDiscount5
        '
        Me.Value_CBDiscount5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBDiscount5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBDiscount5.ForeColor = System.Drawing.Color.LimeGreen
        Me.Value_CBDiscount5.Location = New System.Drawing.Point(170, 735)
        Me.Value_CBDiscount5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBDiscount5.Name = "Value_CBDiscount5"
        Me.Value_CBDiscount5.Size = New System.Drawing.Size(160, 46)
        Me.Value_CBDiscount5.TabIndex = 1474
        Me.Value_CBDiscount5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DistEnd5
        '
        Me.Value_DistEnd5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DistEnd5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistEnd5.ForeColor = System.Drawing.Color.HotPink
        Me.Value_DistEnd5.Location = New System.Drawing.Point(0, 360)
        Me.Value_DistEnd5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_DistEnd5.Name = "Value_DistEnd5"
        Me.Value_DistEnd5.Size = New System.Drawing.Size(330, 46)
        Me.Value_DistEnd5.TabIndex = 1480
        Me.Value_DistEnd5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationEco5
        '
        Me.Value_StationEco5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationEco5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationEco5.ForeColor = System.Drawing.Color.Yellow
        Me.Value_StationEco5.Location = New System.Drawing.Point(0, 594)
        Me.Value_StationEco5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationEco5.Name = "Value_StationEco5"
        Me.Value_StationEco5.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationEco5.TabIndex = 1478
        Me.Value_StationEco5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemSecurity5
        '
        Me.Value_SystemSecurity5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SystemSecurity5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemSecurity5.ForeColor = System.Drawing.Color.Khaki
        Me.Value_SystemSecurity5.Location = New System.Drawing.Point(0, 92)
        Me.Value_SystemSecurity5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SystemSecurity5.Name = "Value_SystemSecurity5"
        Me.Value_SystemSecurity5.Size = New System.Drawing.Size(330, 46)
        Me.Value_SystemSecurity5.TabIndex = 920
        Me.Value_SystemSecurity5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DataAge5
        '
        Me.Value_DataAge5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DataAge5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DataAge5.ForeColor = System.Drawing.Color.SpringGreen
        Me.Value_DataAge5.Location = New System.Drawing.Point(0, 640)
        Me.Value_DataAge5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_DataAge5.Name = "Value_DataAge5"
        Me.Value_DataAge5.Size = New System.Drawing.Size(330, 46)
        Me.Value_DataAge5.TabIndex = 918
        Me.Value_DataAge5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SControl5
        '
        Me.BTN_SControl5.BackColor = System.Drawing.Color.Black
        Me.BTN_SControl5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SControl5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SControl5.ForeColor = System.Drawing.Color.White
        Me.BTN_SControl5.Location = New System.Drawing.Point(1708, 1192)
        Me.BTN_SControl5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_SControl5.Name = "BTN_SControl5"
        Me.BTN_SControl5.Size = New System.Drawing.Size(330, 47)
        Me.BTN_SControl5.TabIndex = 1514
        Me.BTN_SControl5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Station_Panel4
        '
        Me.Station_Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Station_Panel4.Controls.Add(Me.Value_StationFaction4)
        Me.Station_Panel4.Controls.Add(Me.VDiv42)
        Me.Station_Panel4.Controls.Add(Me.VDiv41)
        Me.Station_Panel4.Controls.Add(Me.HDiv46)
        Me.Station_Panel4.Controls.Add(Me.HDiv45)
        Me.Station_Panel4.Controls.Add(Me.HDiv44)
        Me.Station_Panel4.Controls.Add(Me.HDiv41)
        Me.Station_Panel4.Controls.Add(Me.HDiv43)
        Me.Station_Panel4.Controls.Add(Me.HDiv42)
        Me.Station_Panel4.Controls.Add(Me.Value_ProfitTotal4)
        Me.Station_Panel4.Controls.Add(Me.Value_StationAllegiance4)
        Me.Station_Panel4.Controls.Add(Me.Value_CSProfit4)
        Me.Station_Panel4.Controls.Add(Me.Value_StationType4)
        Me.Station_Panel4.Controls.Add(Me.Value_TravelTime4)
        Me.Station_Panel4.Controls.Add(Me.Value_CSPrice4)
        Me.Station_Panel4.Controls.Add(Me.Value_CSell4)
        Me.Station_Panel4.Controls.Add(Me.Value_StationDistance4)
        Me.Station_Panel4.Controls.Add(Me.Value_JumpDistance4)
        Me.Station_Panel4.Controls.Add(Me.Value_StationName4)
        Me.Station_Panel4.Controls.Add(Me.Value_StarName4)
        Me.Station_Panel4.Controls.Add(Me.Value_Order4)
        Me.Station_Panel4.Controls.Add(Me.Value_CBuy4)
        Me.Station_Panel4.Controls.Add(Me.Value_CBPrice4)
        Me.Station_Panel4.Controls.Add(Me.Value_CBDiscount4)
        Me.Station_Panel4.Controls.Add(Me.Value_DistEnd4)
        Me.Station_Panel4.Controls.Add(Me.Value_StationEco4)
        Me.Station_Panel4.Controls.Add(Me.Value_SystemSecurity4)
        Me.Station_Panel4.Controls.Add(Me.Value_DataAge4)
        Me.Station_Panel4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Station_Panel4.ForeColor = System.Drawing.Color.White
        Me.Station_Panel4.Location = New System.Drawing.Point(1364, 262)
        Me.Station_Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Station_Panel4.Name = "Station_Panel4"
        Me.Station_Panel4.Size = New System.Drawing.Size(330, 926)
        Me.Station_Panel4.TabIndex = 1475
        '
        'Value_StationFaction4
        '
        Me.Value_StationFaction4.AutoEllipsis = True
        Me.Value_StationFaction4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationFaction4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationFaction4.ForeColor = System.Drawing.Color.Violet
        Me.Value_StationFaction4.Location = New System.Drawing.Point(0, 548)
        Me.Value_StationFaction4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationFaction4.Name = "Value_StationFaction4"
        Me.Value_StationFaction4.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationFaction4.TabIndex = 1513
        Me.Value_StationFaction4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv42
        '
        Me.VDiv42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv42.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv42.Location = New System.Drawing.Point(165, 834)
        Me.VDiv42.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv42.Name = "VDiv42"
        Me.VDiv42.Size = New System.Drawing.Size(3, 34)
        Me.VDiv42.TabIndex = 1512
        Me.VDiv42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv41
        '
        Me.VDiv41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv41.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv41.Location = New System.Drawing.Point(165, 742)
        Me.VDiv41.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv41.Name = "VDiv41"
        Me.VDiv41.Size = New System.Drawing.Size(3, 34)
        Me.VDiv41.TabIndex = 1511
        Me.VDiv41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv46
        '
        Me.HDiv46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv46.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv46.Location = New System.Drawing.Point(0, 923)
        Me.HDiv46.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv46.Name = "HDiv46"
        Me.HDiv46.Size = New System.Drawing.Size(330, 3)
        Me.HDiv46.TabIndex = 1510
        Me.HDiv46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv45
        '
        Me.HDiv45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv45.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv45.Location = New System.Drawing.Point(0, 874)
        Me.HDiv45.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv45.Name = "HDiv45"
        Me.HDiv45.Size = New System.Drawing.Size(330, 3)
        Me.HDiv45.TabIndex = 1509
        Me.HDiv45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv44
        '
        Me.HDiv44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv44.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv44.Location = New System.Drawing.Point(0, 686)
        Me.HDiv44.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv44.Name = "HDiv44"
        Me.HDiv44.Size = New System.Drawing.Size(330, 3)
        Me.HDiv44.TabIndex = 1508
        Me.HDiv44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv41
        '
        Me.HDiv41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv41.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv41.Location = New System.Drawing.Point(0, 185)
        Me.HDiv41.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv41.Name = "HDiv41"
        Me.HDiv41.Size = New System.Drawing.Size(330, 3)
        Me.HDiv41.TabIndex = 1505
        Me.HDiv41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv43
        '
        Me.HDiv43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv43.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv43.Location = New System.Drawing.Point(0, 498)
        Me.HDiv43.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv43.Name = "HDiv43"
        Me.HDiv43.Size = New System.Drawing.Size(330, 3)
        Me.HDiv43.TabIndex = 1507
        Me.HDiv43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv42
        '
        Me.HDiv42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv42.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv42.Location = New System.Drawing.Point(0, 311)
        Me.HDiv42.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv42.Name = "HDiv42"
        Me.HDiv42.Size = New System.Drawing.Size(330, 3)
        Me.HDiv42.TabIndex = 1506
        Me.HDiv42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ProfitTotal4
        '
        Me.Value_ProfitTotal4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_ProfitTotal4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ProfitTotal4.ForeColor = System.Drawing.Color.HotPink
        Me.Value_ProfitTotal4.Location = New System.Drawing.Point(0, 877)
        Me.Value_ProfitTotal4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ProfitTotal4.Name = "Value_ProfitTotal4"
        Me.Value_ProfitTotal4.Size = New System.Drawing.Size(330, 46)
        Me.Value_ProfitTotal4.TabIndex = 1480
        Me.Value_ProfitTotal4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationAllegiance4
        '
        Me.Value_StationAllegiance4.AutoEllipsis = True
        Me.Value_StationAllegiance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationAllegiance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationAllegiance4.ForeColor = System.Drawing.Color.Violet
        Me.Value_StationAllegiance4.Location = New System.Drawing.Point(0, 502)
        Me.Value_StationAllegiance4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationAllegiance4.Name = "Value_StationAllegiance4"
        Me.Value_StationAllegiance4.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationAllegiance4.TabIndex = 1478
        Me.Value_StationAllegiance4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSProfit4
        '
        Me.Value_CSProfit4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSProfit4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSProfit4.ForeColor = System.Drawing.Color.LimeGreen
        Me.Value_CSProfit4.Location = New System.Drawing.Point(170, 828)
        Me.Value_CSProfit4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSProfit4.Name = "Value_CSProfit4"
        Me.Value_CSProfit4.Size = New System.Drawing.Size(160, 46)
        Me.Value_CSProfit4.TabIndex = 1472
        Me.Value_CSProfit4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationType4
        '
        Me.Value_StationType4.BackColor = System.Drawing.Color.Black
        Me.Value_StationType4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_StationType4.Location = New System.Drawing.Point(0, 188)
        Me.Value_StationType4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Value_StationType4.Name = "Value_StationType4"
        Me.Value_StationType4.Size = New System.Drawing.Size(330, 123)
        Me.Value_StationType4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_StationType4.TabIndex = 1467
        Me.Value_StationType4.TabStop = False
        '
        'Value_TravelTime4
        '
        Me.Value_TravelTime4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_TravelTime4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TravelTime4.ForeColor = System.Drawing.Color.Chocolate
        Me.Value_TravelTime4.Location = New System.Drawing.Point(0, 452)
        Me.Value_TravelTime4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TravelTime4.Name = "Value_TravelTime4"
        Me.Value_TravelTime4.Size = New System.Drawing.Size(330, 46)
        Me.Value_TravelTime4.TabIndex = 919
        Me.Value_TravelTime4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSPrice4
        '
        Me.Value_CSPrice4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSPrice4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSPrice4.ForeColor = System.Drawing.Color.White
        Me.Value_CSPrice4.Location = New System.Drawing.Point(0, 828)
        Me.Value_CSPrice4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSPrice4.Name = "Value_CSPrice4"
        Me.Value_CSPrice4.Size = New System.Drawing.Size(164, 46)
        Me.Value_CSPrice4.TabIndex = 915
        Me.Value_CSPrice4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSell4
        '
        Me.Value_CSell4.AutoEllipsis = True
        Me.Value_CSell4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSell4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSell4.ForeColor = System.Drawing.Color.HotPink
        Me.Value_CSell4.Location = New System.Drawing.Point(0, 782)
        Me.Value_CSell4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSell4.Name = "Value_CSell4"
        Me.Value_CSell4.Size = New System.Drawing.Size(330, 46)
        Me.Value_CSell4.TabIndex = 914
        Me.Value_CSell4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationDistance4
        '
        Me.Value_StationDistance4.AutoEllipsis = True
        Me.Value_StationDistance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationDistance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationDistance4.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.Value_StationDistance4.Location = New System.Drawing.Point(0, 406)
        Me.Value_StationDistance4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationDistance4.Name = "Value_StationDistance4"
        Me.Value_StationDistance4.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationDistance4.TabIndex = 913
        Me.Value_StationDistance4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_JumpDistance4
        '
        Me.Value_JumpDistance4.AutoEllipsis = True
        Me.Value_JumpDistance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_JumpDistance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_JumpDistance4.ForeColor = System.Drawing.Color.Aqua
        Me.Value_JumpDistance4.Location = New System.Drawing.Point(0, 314)
        Me.Value_JumpDistance4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_JumpDistance4.Name = "Value_JumpDistance4"
        Me.Value_JumpDistance4.Size = New System.Drawing.Size(330, 46)
        Me.Value_JumpDistance4.TabIndex = 912
        Me.Value_JumpDistance4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationName4
        '
        Me.Value_StationName4.AutoEllipsis = True
        Me.Value_StationName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationName4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationName4.ForeColor = System.Drawing.Color.White
        Me.Value_StationName4.Location = New System.Drawing.Point(0, 138)
        Me.Value_StationName4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationName4.Name = "Value_StationName4"
        Me.Value_StationName4.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationName4.TabIndex = 911
        Me.Value_StationName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarName4
        '
        Me.Value_StarName4.AutoEllipsis = True
        Me.Value_StarName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarName4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarName4.ForeColor = System.Drawing.Color.White
        Me.Value_StarName4.Location = New System.Drawing.Point(0, 46)
        Me.Value_StarName4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarName4.Name = "Value_StarName4"
        Me.Value_StarName4.Size = New System.Drawing.Size(330, 46)
        Me.Value_StarName4.TabIndex = 910
        Me.Value_StarName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Order4
        '
        Me.Value_Order4.BackColor = System.Drawing.Color.Silver
        Me.Value_Order4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Order4.ForeColor = System.Drawing.Color.Black
        Me.Value_Order4.Location = New System.Drawing.Point(0, 0)
        Me.Value_Order4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Order4.Name = "Value_Order4"
        Me.Value_Order4.Size = New System.Drawing.Size(330, 46)
        Me.Value_Order4.TabIndex = 909
        Me.Value_Order4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBuy4
        '
        Me.Value_CBuy4.AutoEllipsis = True
        Me.Value_CBuy4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBuy4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBuy4.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Value_CBuy4.Location = New System.Drawing.Point(0, 689)
        Me.Value_CBuy4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBuy4.Name = "Value_CBuy4"
        Me.Value_CBuy4.Size = New System.Drawing.Size(330, 46)
        Me.Value_CBuy4.TabIndex = 916
        Me.Value_CBuy4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBPrice4
        '
        Me.Value_CBPrice4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBPrice4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBPrice4.ForeColor = System.Drawing.Color.White
        Me.Value_CBPrice4.Location = New System.Drawing.Point(0, 735)
        Me.Value_CBPrice4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBPrice4.Name = "Value_CBPrice4"
        Me.Value_CBPrice4.Size = New System.Drawing.Size(164, 46)
        Me.Value_CBPrice4.TabIndex = 1473
        Me.Value_CBPrice4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBDiscount4
        '
        Me.Value_CBDiscount4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBDiscount4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBDiscount4.ForeColor = System.Drawing.Color.LimeGreen
        Me.Value_CBDiscount4.Location = New System.Drawing.Point(170, 735)
        Me.Value_CBDiscount4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBDiscount4.Name = "Value_CBDiscount4"
        Me.Value_CBDiscount4.Size = New System.Drawing.Size(160, 46)
        Me.Value_CBDiscount4.TabIndex = 1474
        Me.Value_CBDiscount4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DistEnd4
        '
        Me.Value_DistEnd4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DistEnd4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistEnd4.ForeColor = System.Drawing.Color.HotPink
        Me.Value_DistEnd4.Location = New System.Drawing.Point(0, 360)
        Me.Value_DistEnd4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_DistEnd4.Name = "Value_DistEnd4"
        Me.Value_DistEnd4.Size = New System.Drawing.Size(330, 46)
        Me.Value_DistEnd4.TabIndex = 1481
        Me.Value_DistEnd4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationEco4
        '
        Me.Value_StationEco4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationEco4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationEco4.ForeColor = System.Drawing.Color.Yellow
        Me.Value_StationEco4.Location = New System.Drawing.Point(0, 594)
        Me.Value_StationEco4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationEco4.Name = "Value_StationEco4"
        Me.Value_StationEco4.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationEco4.TabIndex = 1479
        Me.Value_StationEco4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemSecurity4
        '
        Me.Value_SystemSecurity4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SystemSecurity4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemSecurity4.ForeColor = System.Drawing.Color.Khaki
        Me.Value_SystemSecurity4.Location = New System.Drawing.Point(0, 92)
        Me.Value_SystemSecurity4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SystemSecurity4.Name = "Value_SystemSecurity4"
        Me.Value_SystemSecurity4.Size = New System.Drawing.Size(330, 46)
        Me.Value_SystemSecurity4.TabIndex = 920
        Me.Value_SystemSecurity4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DataAge4
        '
        Me.Value_DataAge4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DataAge4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DataAge4.ForeColor = System.Drawing.Color.SpringGreen
        Me.Value_DataAge4.Location = New System.Drawing.Point(0, 640)
        Me.Value_DataAge4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_DataAge4.Name = "Value_DataAge4"
        Me.Value_DataAge4.Size = New System.Drawing.Size(330, 46)
        Me.Value_DataAge4.TabIndex = 918
        Me.Value_DataAge4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SControl4
        '
        Me.BTN_SControl4.BackColor = System.Drawing.Color.Black
        Me.BTN_SControl4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SControl4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SControl4.ForeColor = System.Drawing.Color.White
        Me.BTN_SControl4.Location = New System.Drawing.Point(1364, 1192)
        Me.BTN_SControl4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_SControl4.Name = "BTN_SControl4"
        Me.BTN_SControl4.Size = New System.Drawing.Size(330, 47)
        Me.BTN_SControl4.TabIndex = 1514
        Me.BTN_SControl4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_TS_Select
        '
        Me.FRM_TS_Select.BackColor = System.Drawing.Color.Black
        Me.FRM_TS_Select.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_TS_Select.Controls.Add(Me.Sort_SDistStar_Icon)
        Me.FRM_TS_Select.Controls.Add(Me.Sort_SDistStar)
        Me.FRM_TS_Select.Controls.Add(Me.TS_SDistStar1)
        Me.FRM_TS_Select.Controls.Add(Me.TS_SDistStar2)
        Me.FRM_TS_Select.Controls.Add(Me.TS_SDistStar3)
        Me.FRM_TS_Select.Controls.Add(Me.TS_SDistStar4)
        Me.FRM_TS_Select.Controls.Add(Me.TS_SDistStar10)
        Me.FRM_TS_Select.Controls.Add(Me.TS_SDistStar5)
        Me.FRM_TS_Select.Controls.Add(Me.TS_SDistStar9)
        Me.FRM_TS_Select.Controls.Add(Me.TS_SDistStar6)
        Me.FRM_TS_Select.Controls.Add(Me.TS_SDistStar8)
        Me.FRM_TS_Select.Controls.Add(Me.TS_SDistStar7)
        Me.FRM_TS_Select.Controls.Add(Me.WaitForSellGoodsCalc)
        Me.FRM_TS_Select.Controls.Add(Me.Sort_Profit_Icon)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Profit10)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Profit9)
        Me.FRM_TS_Select.Controls.Add(Me.Sort_Profit)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Profit8)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Profit1)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Profit7)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Profit2)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Profit6)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Profit3)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Profit5)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Profit4)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Profit7)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Markets7)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Avg7)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Select7)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Stock7)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Balance7)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Price7)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Back7)
        Me.FRM_TS_Select.Controls.Add(Me.SI_Avg7)
        Me.FRM_TS_Select.Controls.Add(Me.SI_Stock7)
        Me.FRM_TS_Select.Controls.Add(Me.SI_Balance7)
        Me.FRM_TS_Select.Controls.Add(Me.SI_Price7)
        Me.FRM_TS_Select.Controls.Add(Me.SI_Select7)
        Me.FRM_TS_Select.Controls.Add(Me.SI_Back7)
        Me.FRM_TS_Select.Controls.Add(Me.WaitForBuyGoodsCalc)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Profit6)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Profit5)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Profit4)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Profit3)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Profit2)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Profit1)
        Me.FRM_TS_Select.Controls.Add(Me.TXT_FProfit)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Markets6)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Markets5)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Markets4)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Markets3)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Markets2)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Markets1)
        Me.FRM_TS_Select.Controls.Add(Me.TXT_FMarkets)
        Me.FRM_TS_Select.Controls.Add(Me.Sort_EDist_Icon)
        Me.FRM_TS_Select.Controls.Add(Me.BTN_AddStation)
        Me.FRM_TS_Select.Controls.Add(Me.BTN_CancelStation)
        Me.FRM_TS_Select.Controls.Add(Me.Label1)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Avg6)
        Me.FRM_TS_Select.Controls.Add(Me.SI_Avg6)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Select6)
        Me.FRM_TS_Select.Controls.Add(Me.Label3)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Stock6)
        Me.FRM_TS_Select.Controls.Add(Me.SI_Stock6)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Balance6)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Price6)
        Me.FRM_TS_Select.Controls.Add(Me.SI_Balance6)
        Me.FRM_TS_Select.Controls.Add(Me.Sort_DataAge_Icon)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Avg5)
        Me.FRM_TS_Select.Controls.Add(Me.SI_Price6)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Avg4)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Security1)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Avg3)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Avg2)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Security2)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Avg1)
        Me.FRM_TS_Select.Controls.Add(Me.SI_Select6)
        Me.FRM_TS_Select.Controls.Add(Me.TXT_Avg2)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Security3)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Select5)
        Me.FRM_TS_Select.Controls.Add(Me.SI_Avg5)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Stock5)
        Me.FRM_TS_Select.Controls.Add(Me.TS_Security4)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Select4)
        Me.FRM_TS_Select.Controls.Add(Me.SI_Avg4)
        Me.FRM_TS_Select.Controls.Add(Me.SE_Balance5)
    End Sub

End Class
