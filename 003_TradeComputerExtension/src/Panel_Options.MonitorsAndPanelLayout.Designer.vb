Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.WaitForTest.TabIndex = 1365
        Me.WaitForTest.TabStop = False
        '
        'PIC_Mon3
        '
        Me.PIC_Mon3.Image = My.Resources.Resources.monitor_icon
        Me.PIC_Mon3.Location = New System.Drawing.Point(588, 116)
        Me.PIC_Mon3.Name = "PIC_Mon3"
        Me.PIC_Mon3.Size = New System.Drawing.Size(133, 110)
        Me.PIC_Mon3.TabIndex = 1318
        Me.PIC_Mon3.TabStop = False
        '
        'PIC_Mon2
        '
        Me.PIC_Mon2.Image = My.Resources.Resources.monitor_icon
        Me.PIC_Mon2.Location = New System.Drawing.Point(454, 116)
        Me.PIC_Mon2.Name = "PIC_Mon2"
        Me.PIC_Mon2.Size = New System.Drawing.Size(133, 110)
        Me.PIC_Mon2.TabIndex = 1317
        Me.PIC_Mon2.TabStop = False
        '
        'PIC_Mon1
        '
        Me.PIC_Mon1.Image = My.Resources.Resources.EDmonitor_icon
        Me.PIC_Mon1.Location = New System.Drawing.Point(320, 116)
        Me.PIC_Mon1.Name = "PIC_Mon1"
        Me.PIC_Mon1.Size = New System.Drawing.Size(133, 110)
        Me.PIC_Mon1.TabIndex = 1316
        Me.PIC_Mon1.TabStop = False
        '
        'PIC_Mon5
        '
        Me.PIC_Mon5.Image = My.Resources.Resources.monitor_icon
        Me.PIC_Mon5.Location = New System.Drawing.Point(522, 30)
        Me.PIC_Mon5.Name = "PIC_Mon5"
        Me.PIC_Mon5.Size = New System.Drawing.Size(133, 89)
        Me.PIC_Mon5.TabIndex = 1320
        Me.PIC_Mon5.TabStop = False
        '
        'PIC_Mon4
        '
        Me.PIC_Mon4.Image = My.Resources.Resources.monitor_icon
        Me.PIC_Mon4.Location = New System.Drawing.Point(388, 30)
        Me.PIC_Mon4.Name = "PIC_Mon4"
        Me.PIC_Mon4.Size = New System.Drawing.Size(133, 89)
        Me.PIC_Mon4.TabIndex = 1319
        Me.PIC_Mon4.TabStop = False
        '
        'PIC_Back
        '
        Me.PIC_Back.BackColor = System.Drawing.Color.Black
        Me.PIC_Back.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PIC_Back.ForeColor = System.Drawing.Color.White
        Me.PIC_Back.Location = New System.Drawing.Point(320, 30)
        Me.PIC_Back.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PIC_Back.Name = "PIC_Back"
        Me.PIC_Back.Size = New System.Drawing.Size(401, 196)
        Me.PIC_Back.TabIndex = 1321
        Me.PIC_Back.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RANK_BenchOverall
        '
        Me.RANK_BenchOverall.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RANK_BenchOverall.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RANK_BenchOverall.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RANK_BenchOverall.Location = New System.Drawing.Point(537, 349)
        Me.RANK_BenchOverall.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RANK_BenchOverall.Name = "RANK_BenchOverall"
        Me.RANK_BenchOverall.Size = New System.Drawing.Size(183, 23)
        Me.RANK_BenchOverall.TabIndex = 1315
        Me.RANK_BenchOverall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_BenchOverall
        '
        Me.Label_BenchOverall.BackColor = System.Drawing.Color.Black
        Me.Label_BenchOverall.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_BenchOverall.ForeColor = System.Drawing.Color.White
        Me.Label_BenchOverall.Location = New System.Drawing.Point(297, 349)
        Me.Label_BenchOverall.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_BenchOverall.Name = "Label_BenchOverall"
        Me.Label_BenchOverall.Size = New System.Drawing.Size(236, 23)
        Me.Label_BenchOverall.TabIndex = 1314
        Me.Label_BenchOverall.Text = "OVERALL RATING"
        Me.Label_BenchOverall.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RANK_BenchHDDSSD
        '
        Me.RANK_BenchHDDSSD.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RANK_BenchHDDSSD.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RANK_BenchHDDSSD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RANK_BenchHDDSSD.Location = New System.Drawing.Point(535, 306)
        Me.RANK_BenchHDDSSD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RANK_BenchHDDSSD.Name = "RANK_BenchHDDSSD"
        Me.RANK_BenchHDDSSD.Size = New System.Drawing.Size(184, 23)
        Me.RANK_BenchHDDSSD.TabIndex = 1312
        Me.RANK_BenchHDDSSD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RANK_BenchCPURAM
        '
        Me.RANK_BenchCPURAM.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RANK_BenchCPURAM.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RANK_BenchCPURAM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RANK_BenchCPURAM.Location = New System.Drawing.Point(535, 276)
        Me.RANK_BenchCPURAM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RANK_BenchCPURAM.Name = "RANK_BenchCPURAM"
        Me.RANK_BenchCPURAM.Size = New System.Drawing.Size(184, 23)
        Me.RANK_BenchCPURAM.TabIndex = 1311
        Me.RANK_BenchCPURAM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_BenchHDDSSD
        '
        Me.TXT_BenchHDDSSD.BackColor = System.Drawing.Color.Black
        Me.TXT_BenchHDDSSD.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BenchHDDSSD.ForeColor = System.Drawing.Color.White
        Me.TXT_BenchHDDSSD.Location = New System.Drawing.Point(420, 306)
        Me.TXT_BenchHDDSSD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_BenchHDDSSD.Name = "TXT_BenchHDDSSD"
        Me.TXT_BenchHDDSSD.Size = New System.Drawing.Size(111, 23)
        Me.TXT_BenchHDDSSD.TabIndex = 1309
        Me.TXT_BenchHDDSSD.Text = "ENTRIES/S"
        Me.TXT_BenchHDDSSD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BenchCPURAM
        '
        Me.TXT_BenchCPURAM.BackColor = System.Drawing.Color.Black
        Me.TXT_BenchCPURAM.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BenchCPURAM.ForeColor = System.Drawing.Color.White
        Me.TXT_BenchCPURAM.Location = New System.Drawing.Point(420, 276)
        Me.TXT_BenchCPURAM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_BenchCPURAM.Name = "TXT_BenchCPURAM"
        Me.TXT_BenchCPURAM.Size = New System.Drawing.Size(111, 23)
        Me.TXT_BenchCPURAM.TabIndex = 1308
        Me.TXT_BenchCPURAM.Text = "SECONDS"
        Me.TXT_BenchCPURAM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_BenchHDDSSD
        '
        Me.Value_BenchHDDSSD.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BenchHDDSSD.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BenchHDDSSD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_BenchHDDSSD.Location = New System.Drawing.Point(279, 306)
        Me.Value_BenchHDDSSD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_BenchHDDSSD.Name = "Value_BenchHDDSSD"
        Me.Value_BenchHDDSSD.Size = New System.Drawing.Size(133, 23)
        Me.Value_BenchHDDSSD.TabIndex = 1306
        Me.Value_BenchHDDSSD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_StartBenchmark
        '
        Me.BTN_StartBenchmark.BackColor = System.Drawing.Color.Black
        Me.BTN_StartBenchmark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_StartBenchmark.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_StartBenchmark.ForeColor = System.Drawing.Color.White
        Me.BTN_StartBenchmark.Location = New System.Drawing.Point(55, 346)
        Me.BTN_StartBenchmark.Name = "BTN_StartBenchmark"
        Me.BTN_StartBenchmark.Size = New System.Drawing.Size(200, 29)
        Me.BTN_StartBenchmark.TabIndex = 1305
        Me.BTN_StartBenchmark.Text = "START"
        Me.BTN_StartBenchmark.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_BenchHDDSSD
        '
        Me.Label_BenchHDDSSD.BackColor = System.Drawing.Color.Black
        Me.Label_BenchHDDSSD.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_BenchHDDSSD.ForeColor = System.Drawing.Color.White
        Me.Label_BenchHDDSSD.Location = New System.Drawing.Point(78, 306)
        Me.Label_BenchHDDSSD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_BenchHDDSSD.Name = "Label_BenchHDDSSD"
        Me.Label_BenchHDDSSD.Size = New System.Drawing.Size(202, 23)
        Me.Label_BenchHDDSSD.TabIndex = 479
        Me.Label_BenchHDDSSD.Text = "HDD/SSD"
        Me.Label_BenchHDDSSD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_BenchHDDSSD
        '
        Me.OPT_BenchHDDSSD.BackColor = System.Drawing.Color.Black
        Me.OPT_BenchHDDSSD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_BenchHDDSSD.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_BenchHDDSSD.ForeColor = System.Drawing.Color.Black
        Me.OPT_BenchHDDSSD.Location = New System.Drawing.Point(56, 310)
        Me.OPT_BenchHDDSSD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_BenchHDDSSD.Name = "OPT_BenchHDDSSD"
        Me.OPT_BenchHDDSSD.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_BenchHDDSSD.Size = New System.Drawing.Size(14, 14)
        Me.OPT_BenchHDDSSD.TabIndex = 480
        Me.OPT_BenchHDDSSD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_BenchCPURAM
        '
        Me.Label_BenchCPURAM.BackColor = System.Drawing.Color.Black
        Me.Label_BenchCPURAM.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_BenchCPURAM.ForeColor = System.Drawing.Color.White
        Me.Label_BenchCPURAM.Location = New System.Drawing.Point(78, 276)
        Me.Label_BenchCPURAM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_BenchCPURAM.Name = "Label_BenchCPURAM"
        Me.Label_BenchCPURAM.Size = New System.Drawing.Size(202, 23)
        Me.Label_BenchCPURAM.TabIndex = 477
        Me.Label_BenchCPURAM.Text = "CPU/RAM"
        Me.Label_BenchCPURAM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_BenchCPURAM
        '
        Me.OPT_BenchCPURAM.BackColor = System.Drawing.Color.Black
        Me.OPT_BenchCPURAM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_BenchCPURAM.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_BenchCPURAM.ForeColor = System.Drawing.Color.Black
        Me.OPT_BenchCPURAM.Location = New System.Drawing.Point(56, 280)
        Me.OPT_BenchCPURAM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_BenchCPURAM.Name = "OPT_BenchCPURAM"
        Me.OPT_BenchCPURAM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_BenchCPURAM.Size = New System.Drawing.Size(14, 14)
        Me.OPT_BenchCPURAM.TabIndex = 478
        Me.OPT_BenchCPURAM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Monitor5
        '
        Me.Label_Monitor5.BackColor = System.Drawing.Color.Black
        Me.Label_Monitor5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Monitor5.ForeColor = System.Drawing.Color.White
        Me.Label_Monitor5.Location = New System.Drawing.Point(78, 206)
        Me.Label_Monitor5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Monitor5.Name = "Label_Monitor5"
        Me.Label_Monitor5.Size = New System.Drawing.Size(235, 23)
        Me.Label_Monitor5.TabIndex = 475
        Me.Label_Monitor5.Text = "MONITOR 5"
        Me.Label_Monitor5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Monitor5
        '
        Me.OPT_Monitor5.BackColor = System.Drawing.Color.Black
        Me.OPT_Monitor5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Monitor5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Monitor5.ForeColor = System.Drawing.Color.Black
        Me.OPT_Monitor5.Location = New System.Drawing.Point(56, 210)
        Me.OPT_Monitor5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Monitor5.Name = "OPT_Monitor5"
        Me.OPT_Monitor5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_Monitor5.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Monitor5.TabIndex = 476
        Me.OPT_Monitor5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Monitor4
        '
        Me.Label_Monitor4.BackColor = System.Drawing.Color.Black
        Me.Label_Monitor4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Monitor4.ForeColor = System.Drawing.Color.White
        Me.Label_Monitor4.Location = New System.Drawing.Point(78, 176)
        Me.Label_Monitor4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Monitor4.Name = "Label_Monitor4"
        Me.Label_Monitor4.Size = New System.Drawing.Size(235, 23)
        Me.Label_Monitor4.TabIndex = 473
        Me.Label_Monitor4.Text = "MONITOR 4"
        Me.Label_Monitor4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Monitor4
        '
        Me.OPT_Monitor4.BackColor = System.Drawing.Color.Black
        Me.OPT_Monitor4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Monitor4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Monitor4.ForeColor = System.Drawing.Color.Black
        Me.OPT_Monitor4.Location = New System.Drawing.Point(56, 180)
        Me.OPT_Monitor4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Monitor4.Name = "OPT_Monitor4"
        Me.OPT_Monitor4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_Monitor4.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Monitor4.TabIndex = 474
        Me.OPT_Monitor4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Monitor3
        '
        Me.Label_Monitor3.BackColor = System.Drawing.Color.Black
        Me.Label_Monitor3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Monitor3.ForeColor = System.Drawing.Color.White
        Me.Label_Monitor3.Location = New System.Drawing.Point(78, 146)
        Me.Label_Monitor3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Monitor3.Name = "Label_Monitor3"
        Me.Label_Monitor3.Size = New System.Drawing.Size(235, 23)
        Me.Label_Monitor3.TabIndex = 471
        Me.Label_Monitor3.Text = "MONITOR 3"
        Me.Label_Monitor3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Monitor3
        '
        Me.OPT_Monitor3.BackColor = System.Drawing.Color.Black
        Me.OPT_Monitor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Monitor3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Monitor3.ForeColor = System.Drawing.Color.Black
        Me.OPT_Monitor3.Location = New System.Drawing.Point(56, 150)
        Me.OPT_Monitor3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Monitor3.Name = "OPT_Monitor3"
        Me.OPT_Monitor3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_Monitor3.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Monitor3.TabIndex = 472
        Me.OPT_Monitor3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Monitor2
        '
        Me.Label_Monitor2.BackColor = System.Drawing.Color.Black
        Me.Label_Monitor2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Monitor2.ForeColor = System.Drawing.Color.White
        Me.Label_Monitor2.Location = New System.Drawing.Point(78, 116)
        Me.Label_Monitor2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Monitor2.Name = "Label_Monitor2"
        Me.Label_Monitor2.Size = New System.Drawing.Size(235, 23)
        Me.Label_Monitor2.TabIndex = 469
        Me.Label_Monitor2.Text = "MONITOR 2"
        Me.Label_Monitor2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Monitor2
        '
        Me.OPT_Monitor2.BackColor = System.Drawing.Color.Black
        Me.OPT_Monitor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Monitor2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Monitor2.ForeColor = System.Drawing.Color.Black
        Me.OPT_Monitor2.Location = New System.Drawing.Point(56, 120)
        Me.OPT_Monitor2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Monitor2.Name = "OPT_Monitor2"
        Me.OPT_Monitor2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_Monitor2.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Monitor2.TabIndex = 470
        Me.OPT_Monitor2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Monitor1
        '
        Me.Label_Monitor1.BackColor = System.Drawing.Color.Black
        Me.Label_Monitor1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Monitor1.ForeColor = System.Drawing.Color.White
        Me.Label_Monitor1.Location = New System.Drawing.Point(78, 86)
        Me.Label_Monitor1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Monitor1.Name = "Label_Monitor1"
        Me.Label_Monitor1.Size = New System.Drawing.Size(235, 23)
        Me.Label_Monitor1.TabIndex = 467
        Me.Label_Monitor1.Text = "MONITOR 1"
        Me.Label_Monitor1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Monitor1
        '
        Me.OPT_Monitor1.BackColor = System.Drawing.Color.Black
        Me.OPT_Monitor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Monitor1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Monitor1.ForeColor = System.Drawing.Color.Black
        Me.OPT_Monitor1.Location = New System.Drawing.Point(56, 90)
        Me.OPT_Monitor1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Monitor1.Name = "OPT_Monitor1"
        Me.OPT_Monitor1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_Monitor1.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Monitor1.TabIndex = 468
        Me.OPT_Monitor1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_MonitorsAll
        '
        Me.Label_MonitorsAll.BackColor = System.Drawing.Color.Black
        Me.Label_MonitorsAll.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_MonitorsAll.ForeColor = System.Drawing.Color.White
        Me.Label_MonitorsAll.Location = New System.Drawing.Point(78, 56)
        Me.Label_MonitorsAll.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_MonitorsAll.Name = "Label_MonitorsAll"
        Me.Label_MonitorsAll.Size = New System.Drawing.Size(235, 23)
        Me.Label_MonitorsAll.TabIndex = 465
        Me.Label_MonitorsAll.Text = "ALL MONITORS"
        Me.Label_MonitorsAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_MonitorsAll
        '
        Me.OPT_MonitorsAll.BackColor = System.Drawing.Color.Black
        Me.OPT_MonitorsAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_MonitorsAll.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_MonitorsAll.ForeColor = System.Drawing.Color.Black
        Me.OPT_MonitorsAll.Location = New System.Drawing.Point(56, 60)
        Me.OPT_MonitorsAll.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_MonitorsAll.Name = "OPT_MonitorsAll"
        Me.OPT_MonitorsAll.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_MonitorsAll.Size = New System.Drawing.Size(14, 14)
        Me.OPT_MonitorsAll.TabIndex = 466
        Me.OPT_MonitorsAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_BenchCPURAM
        '
        Me.Value_BenchCPURAM.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_BenchCPURAM.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BenchCPURAM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_BenchCPURAM.Location = New System.Drawing.Point(279, 276)
        Me.Value_BenchCPURAM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_BenchCPURAM.Name = "Value_BenchCPURAM"
        Me.Value_BenchCPURAM.Size = New System.Drawing.Size(133, 23)
        Me.Value_BenchCPURAM.TabIndex = 464
        Me.Value_BenchCPURAM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Benchmark
        '
        Me.Label_Benchmark.BackColor = System.Drawing.Color.Black
        Me.Label_Benchmark.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Benchmark.ForeColor = System.Drawing.Color.White
        Me.Label_Benchmark.Location = New System.Drawing.Point(15, 250)
        Me.Label_Benchmark.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Benchmark.Name = "Label_Benchmark"
        Me.Label_Benchmark.Size = New System.Drawing.Size(325, 23)
        Me.Label_Benchmark.TabIndex = 463
        Me.Label_Benchmark.Text = "BENCHMARK"
        Me.Label_Benchmark.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label73.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(13, 240)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(706, 2)
        Me.Label73.TabIndex = 462
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_MMSetup
        '
        Me.Label_MMSetup.BackColor = System.Drawing.Color.Black
        Me.Label_MMSetup.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_MMSetup.ForeColor = System.Drawing.Color.White
        Me.Label_MMSetup.Location = New System.Drawing.Point(39, 26)
        Me.Label_MMSetup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_MMSetup.Name = "Label_MMSetup"
        Me.Label_MMSetup.Size = New System.Drawing.Size(681, 23)
        Me.Label_MMSetup.TabIndex = 460
        Me.Label_MMSetup.Text = "MULTI-MONITOR SETUP"
        Me.Label_MMSetup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_MMSetup
        '
        Me.OPT_MMSetup.BackColor = System.Drawing.Color.Black
        Me.OPT_MMSetup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_MMSetup.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_MMSetup.ForeColor = System.Drawing.Color.Black
        Me.OPT_MMSetup.Location = New System.Drawing.Point(17, 30)
        Me.OPT_MMSetup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_MMSetup.Name = "OPT_MMSetup"
        Me.OPT_MMSetup.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_MMSetup.Size = New System.Drawing.Size(14, 14)
        Me.OPT_MMSetup.TabIndex = 461
        Me.OPT_MMSetup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Summary
        '
        Me.OPT_Summary.BackColor = System.Drawing.Color.Black
        Me.OPT_Summary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Summary.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Summary.ForeColor = System.Drawing.Color.Black
        Me.OPT_Summary.Location = New System.Drawing.Point(17, 30)
        Me.OPT_Summary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Summary.Name = "OPT_Summary"
        Me.OPT_Summary.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_Summary.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Summary.TabIndex = 461
        Me.OPT_Summary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Summary
        '
        Me.Label_Summary.BackColor = System.Drawing.Color.Black
        Me.Label_Summary.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Summary.ForeColor = System.Drawing.Color.White
        Me.Label_Summary.Location = New System.Drawing.Point(39, 26)
        Me.Label_Summary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Summary.Name = "Label_Summary"
        Me.Label_Summary.Size = New System.Drawing.Size(396, 23)
        Me.Label_Summary.TabIndex = 460
        Me.Label_Summary.Text = "ACTIVATE STAR SYSTEM SUMMARY PANEL"
        Me.Label_Summary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label118.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.White
        Me.Label118.Location = New System.Drawing.Point(13, 140)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(706, 2)
        Me.Label118.TabIndex = 462
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_SummaryShow
        '
        Me.OPT_SummaryShow.BackColor = System.Drawing.Color.Black
        Me.OPT_SummaryShow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_SummaryShow.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_SummaryShow.ForeColor = System.Drawing.Color.Black
        Me.OPT_SummaryShow.Location = New System.Drawing.Point(56, 60)
        Me.OPT_SummaryShow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_SummaryShow.Name = "OPT_SummaryShow"
        Me.OPT_SummaryShow.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_SummaryShow.Size = New System.Drawing.Size(14, 14)
        Me.OPT_SummaryShow.TabIndex = 466
        Me.OPT_SummaryShow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_SummaryShow
        '
        Me.Label_SummaryShow.BackColor = System.Drawing.Color.Black
        Me.Label_SummaryShow.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SummaryShow.ForeColor = System.Drawing.Color.White
        Me.Label_SummaryShow.Location = New System.Drawing.Point(78, 56)
        Me.Label_SummaryShow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_SummaryShow.Name = "Label_SummaryShow"
        Me.Label_SummaryShow.Size = New System.Drawing.Size(357, 23)
        Me.Label_SummaryShow.TabIndex = 465
        Me.Label_SummaryShow.Text = "SHOW ON STAR SYSTEM CHANGE"
        Me.Label_SummaryShow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Waypoint
        '
        Me.OPT_Waypoint.BackColor = System.Drawing.Color.Black
        Me.OPT_Waypoint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Waypoint.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Waypoint.ForeColor = System.Drawing.Color.Black
        Me.OPT_Waypoint.Location = New System.Drawing.Point(16, 155)
        Me.OPT_Waypoint.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Waypoint.Name = "OPT_Waypoint"
        Me.OPT_Waypoint.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_Waypoint.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Waypoint.TabIndex = 1307
        Me.OPT_Waypoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Waypoint
        '
        Me.Label_Waypoint.BackColor = System.Drawing.Color.Black
        Me.Label_Waypoint.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Waypoint.ForeColor = System.Drawing.Color.White
        Me.Label_Waypoint.Location = New System.Drawing.Point(38, 151)
        Me.Label_Waypoint.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Waypoint.Name = "Label_Waypoint"
        Me.Label_Waypoint.Size = New System.Drawing.Size(681, 23)
        Me.Label_Waypoint.TabIndex = 1306
        Me.Label_Waypoint.Text = "ACTIVATE WAYPOINT PANEL"
        Me.Label_Waypoint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label106.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.White
        Me.Label106.Location = New System.Drawing.Point(12, 210)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(706, 2)
        Me.Label106.TabIndex = 1308
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Cargo
        '
        Me.OPT_Cargo.BackColor = System.Drawing.Color.Black
        Me.OPT_Cargo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Cargo.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Cargo.ForeColor = System.Drawing.Color.Black
        Me.OPT_Cargo.Location = New System.Drawing.Point(17, 225)
        Me.OPT_Cargo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Cargo.Name = "OPT_Cargo"
        Me.OPT_Cargo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_Cargo.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Cargo.TabIndex = 1312
        Me.OPT_Cargo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Cargo
        '
        Me.Label_Cargo.BackColor = System.Drawing.Color.Black
        Me.Label_Cargo.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Cargo.ForeColor = System.Drawing.Color.White
        Me.Label_Cargo.Location = New System.Drawing.Point(39, 221)
        Me.Label_Cargo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Cargo.Name = "Label_Cargo"
        Me.Label_Cargo.Size = New System.Drawing.Size(241, 23)
        Me.Label_Cargo.TabIndex = 1311
        Me.Label_Cargo.Text = "ACTIVATE CARGO PANEL"
        Me.Label_Cargo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label111.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Location = New System.Drawing.Point(13, 250)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(706, 2)
        Me.Label111.TabIndex = 1313
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Minimap
        '
        Me.OPT_Minimap.BackColor = System.Drawing.Color.Black
        Me.OPT_Minimap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Minimap.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Minimap.ForeColor = System.Drawing.Color.Black
        Me.OPT_Minimap.Location = New System.Drawing.Point(17, 260)
        Me.OPT_Minimap.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Minimap.Name = "OPT_Minimap"
        Me.OPT_Minimap.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_Minimap.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Minimap.TabIndex = 1315
        Me.OPT_Minimap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Minimap
        '
        Me.Label_Minimap.BackColor = System.Drawing.Color.Black
        Me.Label_Minimap.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Minimap.ForeColor = System.Drawing.Color.White
        Me.Label_Minimap.Location = New System.Drawing.Point(39, 256)
        Me.Label_Minimap.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Minimap.Name = "Label_Minimap"
        Me.Label_Minimap.Size = New System.Drawing.Size(681, 23)
        Me.Label_Minimap.TabIndex = 1314
        Me.Label_Minimap.Text = "SHOW MINIMAP PANEL AT PLANETS"
        Me.Label_Minimap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label89.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Location = New System.Drawing.Point(13, 285)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(706, 2)
        Me.Label89.TabIndex = 1316
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Camera
        '
        Me.OPT_Camera.BackColor = System.Drawing.Color.Black
        Me.OPT_Camera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Camera.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Camera.ForeColor = System.Drawing.Color.Black
        Me.OPT_Camera.Location = New System.Drawing.Point(17, 300)
        Me.OPT_Camera.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Camera.Name = "OPT_Camera"
        Me.OPT_Camera.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_Camera.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Camera.TabIndex = 1318
        Me.OPT_Camera.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Camera
        '
        Me.Label_Camera.BackColor = System.Drawing.Color.Black
        Me.Label_Camera.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Camera.ForeColor = System.Drawing.Color.White
        Me.Label_Camera.Location = New System.Drawing.Point(39, 296)
        Me.Label_Camera.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Camera.Name = "Label_Camera"
        Me.Label_Camera.Size = New System.Drawing.Size(266, 23)
        Me.Label_Camera.TabIndex = 1317
        Me.Label_Camera.Text = "SHOW SCAN PROTOCOL AFTER SCAN"
        Me.Label_Camera.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label100.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.White
        Me.Label100.Location = New System.Drawing.Point(13, 325)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(706, 2)
        Me.Label100.TabIndex = 1319
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Panel
        '
        Me.FRM_Panel.BackColor = System.Drawing.Color.Black
        Me.FRM_Panel.Controls.Add(Me.Label_NoPlanetaries)
        Me.FRM_Panel.Controls.Add(Me.OPT_NoPlanetaries)
        Me.FRM_Panel.Controls.Add(Me.Label_DeactivateAnimations)
        Me.FRM_Panel.Controls.Add(Me.OPT_DeactivateAnimations)
        Me.FRM_Panel.Controls.Add(Me.Label_Protocol)
        Me.FRM_Panel.Controls.Add(Me.OPT_Protocol)
        Me.FRM_Panel.Controls.Add(Me.Label_SortByMinus)
        Me.FRM_Panel.Controls.Add(Me.Label_SortByPlus)
        Me.FRM_Panel.Controls.Add(Me.Value_SortBy)
        Me.FRM_Panel.Controls.Add(Me.Label_FreePlacement)
        Me.FRM_Panel.Controls.Add(Me.OPT_FreePlacement)
        Me.FRM_Panel.Controls.Add(Me.Label_SortBy)
        Me.FRM_Panel.Controls.Add(Me.Label_RemoveWaypointBTN)
        Me.FRM_Panel.Controls.Add(Me.OPT_RemoveWaypointBTN)
        Me.FRM_Panel.Controls.Add(Me.Label_RemoveCargoBTN)
        Me.FRM_Panel.Controls.Add(Me.OPT_RemoveCargoBTN)
        Me.FRM_Panel.Controls.Add(Me.Label_NewSummary)
        Me.FRM_Panel.Controls.Add(Me.OPT_NewSummary)
        Me.FRM_Panel.Controls.Add(Me.Label_RemoveSummaryBTN)
        Me.FRM_Panel.Controls.Add(Me.OPT_RemoveSummaryBTN)
        Me.FRM_Panel.Controls.Add(Me.LB_Panels)
        Me.FRM_Panel.Controls.Add(Me.Label_Overlap)
        Me.FRM_Panel.Controls.Add(Me.OPT_Overlap)
        Me.FRM_Panel.Controls.Add(Me.Label_HideDelay)
        Me.FRM_Panel.Controls.Add(Me.Label_HideDelayMinus)
        Me.FRM_Panel.Controls.Add(Me.Label_HideDelayPlus)
        Me.FRM_Panel.Controls.Add(Me.Value_HideDelay)
        Me.FRM_Panel.Controls.Add(Me.Label_ShowDelayMinus)
        Me.FRM_Panel.Controls.Add(Me.Label_ShowDelayPlus)
        Me.FRM_Panel.Controls.Add(Me.Value_ShowDelay)
        Me.FRM_Panel.Controls.Add(Me.Label_Y)
        Me.FRM_Panel.Controls.Add(Me.Value_Y)
        Me.FRM_Panel.Controls.Add(Me.Value_X)
        Me.FRM_Panel.Controls.Add(Me.Label_X)
        Me.FRM_Panel.Controls.Add(Me.Label_PanelPosition)
        Me.FRM_Panel.Controls.Add(Me.BTN_PanelPosition)
        Me.FRM_Panel.Controls.Add(Me.Label100)
        Me.FRM_Panel.Controls.Add(Me.Label_Camera)
        Me.FRM_Panel.Controls.Add(Me.OPT_Camera)
        Me.FRM_Panel.Controls.Add(Me.Label89)
        Me.FRM_Panel.Controls.Add(Me.Label_Minimap)
        Me.FRM_Panel.Controls.Add(Me.OPT_Minimap)
        Me.FRM_Panel.Controls.Add(Me.Label111)
        Me.FRM_Panel.Controls.Add(Me.Label_Cargo)
        Me.FRM_Panel.Controls.Add(Me.OPT_Cargo)
        Me.FRM_Panel.Controls.Add(Me.Label106)
        Me.FRM_Panel.Controls.Add(Me.Label_Waypoint)
        Me.FRM_Panel.Controls.Add(Me.OPT_Waypoint)
        Me.FRM_Panel.Controls.Add(Me.Label_SummaryShow)
        Me.FRM_Panel.Controls.Add(Me.OPT_SummaryShow)
        Me.FRM_Panel.Controls.Add(Me.Label118)
        Me.FRM_Panel.Controls.Add(Me.Label_Summary)
        Me.FRM_Panel.Controls.Add(Me.OPT_Summary)
        Me.FRM_Panel.Controls.Add(Me.Label_ShowDelay)
        Me.FRM_Panel.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Panel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Panel.Location = New System.Drawing.Point(225, 30)
        Me.FRM_Panel.Name = "FRM_Panel"
        Me.FRM_Panel.Size = New System.Drawing.Size(733, 484)
        Me.FRM_Panel.TabIndex = 1306
        Me.FRM_Panel.TabStop = False
        Me.FRM_Panel.Text = " PANEL CONFIGURATION "
        '
        'Label_NoPlanetaries
        '
        Me.Label_NoPlanetaries.BackColor = System.Drawing.Color.Black
        Me.Label_NoPlanetaries.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_NoPlanetaries.ForeColor = System.Drawing.Color.White
        Me.Label_NoPlanetaries.Location = New System.Drawing.Point(336, 116)
        Me.Label_NoPlanetaries.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_NoPlanetaries.Name = "Label_NoPlanetaries"
        Me.Label_NoPlanetaries.Size = New System.Drawing.Size(359, 23)
        Me.Label_NoPlanetaries.TabIndex = 1397
        Me.Label_NoPlanetaries.Text = "NO PLANETARY SPOTS"
        Me.Label_NoPlanetaries.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_NoPlanetaries
        '
        Me.OPT_NoPlanetaries.BackColor = System.Drawing.Color.Black
        Me.OPT_NoPlanetaries.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_NoPlanetaries.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_NoPlanetaries.ForeColor = System.Drawing.Color.Black
        Me.OPT_NoPlanetaries.Location = New System.Drawing.Point(314, 120)
        Me.OPT_NoPlanetaries.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_NoPlanetaries.Name = "OPT_NoPlanetaries"
        Me.OPT_NoPlanetaries.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_NoPlanetaries.Size = New System.Drawing.Size(14, 14)
        Me.OPT_NoPlanetaries.TabIndex = 1398
        Me.OPT_NoPlanetaries.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_DeactivateAnimations
        '
        Me.Label_DeactivateAnimations.BackColor = System.Drawing.Color.Black
        Me.Label_DeactivateAnimations.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_DeactivateAnimations.ForeColor = System.Drawing.Color.White
        Me.Label_DeactivateAnimations.Location = New System.Drawing.Point(284, 416)
        Me.Label_DeactivateAnimations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_DeactivateAnimations.Name = "Label_DeactivateAnimations"
        Me.Label_DeactivateAnimations.Size = New System.Drawing.Size(435, 23)
        Me.Label_DeactivateAnimations.TabIndex = 1395
        Me.Label_DeactivateAnimations.Text = "DEACTIVATE PANEL ANIMATIONS"
        Me.Label_DeactivateAnimations.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_DeactivateAnimations
        '
        Me.OPT_DeactivateAnimations.BackColor = System.Drawing.Color.Black
        Me.OPT_DeactivateAnimations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_DeactivateAnimations.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_DeactivateAnimations.ForeColor = System.Drawing.Color.Black
        Me.OPT_DeactivateAnimations.Location = New System.Drawing.Point(262, 420)
        Me.OPT_DeactivateAnimations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_DeactivateAnimations.Name = "OPT_DeactivateAnimations"
        Me.OPT_DeactivateAnimations.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_DeactivateAnimations.Size = New System.Drawing.Size(14, 14)
        Me.OPT_DeactivateAnimations.TabIndex = 1396
        Me.OPT_DeactivateAnimations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Protocol
        '
        Me.Label_Protocol.BackColor = System.Drawing.Color.Black
        Me.Label_Protocol.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Protocol.ForeColor = System.Drawing.Color.White
        Me.Label_Protocol.Location = New System.Drawing.Point(343, 296)
        Me.Label_Protocol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Protocol.Name = "Label_Protocol"
        Me.Label_Protocol.Size = New System.Drawing.Size(374, 23)
        Me.Label_Protocol.TabIndex = 1393
        Me.Label_Protocol.Text = "SHOW SCAN PROTOCOL AFTER SCAN"
        Me.Label_Protocol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Protocol
        '
        Me.OPT_Protocol.BackColor = System.Drawing.Color.Black
        Me.OPT_Protocol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Protocol.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Protocol.ForeColor = System.Drawing.Color.Black
        Me.OPT_Protocol.Location = New System.Drawing.Point(321, 300)
        Me.OPT_Protocol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Protocol.Name = "OPT_Protocol"
        Me.OPT_Protocol.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_Protocol.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Protocol.TabIndex = 1394
        Me.OPT_Protocol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_SortByMinus
        '
        Me.Label_SortByMinus.BackColor = System.Drawing.Color.Black
        Me.Label_SortByMinus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label_SortByMinus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_SortByMinus.Location = New System.Drawing.Point(535, 84)
        Me.Label_SortByMinus.Name = "Label_SortByMinus"
        Me.Label_SortByMinus.Size = New System.Drawing.Size(33, 27)
        Me.Label_SortByMinus.TabIndex = 1392
        Me.Label_SortByMinus.Text = "t"
        Me.Label_SortByMinus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_SortByPlus
        '
        Me.Label_SortByPlus.BackColor = System.Drawing.Color.Black
        Me.Label_SortByPlus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label_SortByPlus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_SortByPlus.Location = New System.Drawing.Point(698, 84)
        Me.Label_SortByPlus.Name = "Label_SortByPlus"
        Me.Label_SortByPlus.Size = New System.Drawing.Size(34, 27)
        Me.Label_SortByPlus.TabIndex = 1391
        Me.Label_SortByPlus.Text = "u"
        Me.Label_SortByPlus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SortBy
        '
        Me.Value_SortBy.AutoEllipsis = True
        Me.Value_SortBy.BackColor = System.Drawing.Color.Black
        Me.Value_SortBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_SortBy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SortBy.ForeColor = System.Drawing.Color.White
        Me.Value_SortBy.Location = New System.Drawing.Point(569, 86)
        Me.Value_SortBy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SortBy.Name = "Value_SortBy"
        Me.Value_SortBy.Size = New System.Drawing.Size(126, 23)
        Me.Value_SortBy.TabIndex = 1390
        Me.Value_SortBy.Text = "POSITION"
        Me.Value_SortBy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_FreePlacement
        '
        Me.Label_FreePlacement.BackColor = System.Drawing.Color.Black
        Me.Label_FreePlacement.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FreePlacement.ForeColor = System.Drawing.Color.White
        Me.Label_FreePlacement.Location = New System.Drawing.Point(284, 386)
        Me.Label_FreePlacement.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_FreePlacement.Name = "Label_FreePlacement"
        Me.Label_FreePlacement.Size = New System.Drawing.Size(435, 23)
        Me.Label_FreePlacement.TabIndex = 1388
        Me.Label_FreePlacement.Text = "ALLOW FREE PANEL PLACEMENT"
        Me.Label_FreePlacement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_FreePlacement
        '
        Me.OPT_FreePlacement.BackColor = System.Drawing.Color.Black
        Me.OPT_FreePlacement.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_FreePlacement.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_FreePlacement.ForeColor = System.Drawing.Color.Black
        Me.OPT_FreePlacement.Location = New System.Drawing.Point(262, 390)
        Me.OPT_FreePlacement.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_FreePlacement.Name = "OPT_FreePlacement"
        Me.OPT_FreePlacement.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_FreePlacement.Size = New System.Drawing.Size(14, 14)
        Me.OPT_FreePlacement.TabIndex = 1389
        Me.OPT_FreePlacement.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_SortBy
        '
        Me.Label_SortBy.BackColor = System.Drawing.Color.Black
        Me.Label_SortBy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SortBy.ForeColor = System.Drawing.Color.White
        Me.Label_SortBy.Location = New System.Drawing.Point(387, 87)
        Me.Label_SortBy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_SortBy.Name = "Label_SortBy"
        Me.Label_SortBy.Size = New System.Drawing.Size(144, 23)
        Me.Label_SortBy.TabIndex = 1386
        Me.Label_SortBy.Text = "SORT BY"
        Me.Label_SortBy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_RemoveWaypointBTN
        '
        Me.Label_RemoveWaypointBTN.AutoEllipsis = True
        Me.Label_RemoveWaypointBTN.BackColor = System.Drawing.Color.Black
        Me.Label_RemoveWaypointBTN.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RemoveWaypointBTN.ForeColor = System.Drawing.Color.White
        Me.Label_RemoveWaypointBTN.Location = New System.Drawing.Point(343, 181)
        Me.Label_RemoveWaypointBTN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_RemoveWaypointBTN.Name = "Label_RemoveWaypointBTN"
        Me.Label_RemoveWaypointBTN.Size = New System.Drawing.Size(378, 23)
        Me.Label_RemoveWaypointBTN.TabIndex = 1384
        Me.Label_RemoveWaypointBTN.Text = "REMOVE BUTTON FROM INTERFACE"
        Me.Label_RemoveWaypointBTN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_RemoveWaypointBTN
        '
        Me.OPT_RemoveWaypointBTN.BackColor = System.Drawing.Color.Black
        Me.OPT_RemoveWaypointBTN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_RemoveWaypointBTN.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_RemoveWaypointBTN.ForeColor = System.Drawing.Color.Black
        Me.OPT_RemoveWaypointBTN.Location = New System.Drawing.Point(321, 185)
        Me.OPT_RemoveWaypointBTN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_RemoveWaypointBTN.Name = "OPT_RemoveWaypointBTN"
        Me.OPT_RemoveWaypointBTN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_RemoveWaypointBTN.Size = New System.Drawing.Size(14, 14)
        Me.OPT_RemoveWaypointBTN.TabIndex = 1385
        Me.OPT_RemoveWaypointBTN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_RemoveCargoBTN
        '
        Me.Label_RemoveCargoBTN.AutoEllipsis = True
        Me.Label_RemoveCargoBTN.BackColor = System.Drawing.Color.Black
        Me.Label_RemoveCargoBTN.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RemoveCargoBTN.ForeColor = System.Drawing.Color.White
        Me.Label_RemoveCargoBTN.Location = New System.Drawing.Point(343, 221)
        Me.Label_RemoveCargoBTN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_RemoveCargoBTN.Name = "Label_RemoveCargoBTN"
        Me.Label_RemoveCargoBTN.Size = New System.Drawing.Size(378, 23)
        Me.Label_RemoveCargoBTN.TabIndex = 1382
        Me.Label_RemoveCargoBTN.Text = "REMOVE BUTTON FROM INTERFACE"
        Me.Label_RemoveCargoBTN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_RemoveCargoBTN
        '
        Me.OPT_RemoveCargoBTN.BackColor = System.Drawing.Color.Black
        Me.OPT_RemoveCargoBTN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_RemoveCargoBTN.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_RemoveCargoBTN.ForeColor = System.Drawing.Color.Black
        Me.OPT_RemoveCargoBTN.Location = New System.Drawing.Point(321, 225)
        Me.OPT_RemoveCargoBTN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_RemoveCargoBTN.Name = "OPT_RemoveCargoBTN"
        Me.OPT_RemoveCargoBTN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_RemoveCargoBTN.Size = New System.Drawing.Size(14, 14)
        Me.OPT_RemoveCargoBTN.TabIndex = 1383
        Me.OPT_RemoveCargoBTN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_NewSummary
        '
        Me.Label_NewSummary.BackColor = System.Drawing.Color.Black
        Me.Label_NewSummary.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_NewSummary.ForeColor = System.Drawing.Color.White
        Me.Label_NewSummary.Location = New System.Drawing.Point(78, 116)
        Me.Label_NewSummary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_NewSummary.Name = "Label_NewSummary"
        Me.Label_NewSummary.Size = New System.Drawing.Size(227, 23)
        Me.Label_NewSummary.TabIndex = 1380
        Me.Label_NewSummary.Text = "SHOW NEW DESIGN"
        Me.Label_NewSummary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_NewSummary
        '
        Me.OPT_NewSummary.BackColor = System.Drawing.Color.Black
        Me.OPT_NewSummary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_NewSummary.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_NewSummary.ForeColor = System.Drawing.Color.Black
        Me.OPT_NewSummary.Location = New System.Drawing.Point(56, 120)
        Me.OPT_NewSummary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_NewSummary.Name = "OPT_NewSummary"
        Me.OPT_NewSummary.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_NewSummary.Size = New System.Drawing.Size(14, 14)
        Me.OPT_NewSummary.TabIndex = 1381
        Me.OPT_NewSummary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_RemoveSummaryBTN
        '
        Me.Label_RemoveSummaryBTN.AutoEllipsis = True
        Me.Label_RemoveSummaryBTN.BackColor = System.Drawing.Color.Black
        Me.Label_RemoveSummaryBTN.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RemoveSummaryBTN.ForeColor = System.Drawing.Color.White
        Me.Label_RemoveSummaryBTN.Location = New System.Drawing.Point(78, 86)
        Me.Label_RemoveSummaryBTN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_RemoveSummaryBTN.Name = "Label_RemoveSummaryBTN"
        Me.Label_RemoveSummaryBTN.Size = New System.Drawing.Size(365, 23)
        Me.Label_RemoveSummaryBTN.TabIndex = 1378
        Me.Label_RemoveSummaryBTN.Text = "REMOVE BUTTON FROM INTERFACE"
        Me.Label_RemoveSummaryBTN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_RemoveSummaryBTN
        '
        Me.OPT_RemoveSummaryBTN.BackColor = System.Drawing.Color.Black
        Me.OPT_RemoveSummaryBTN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_RemoveSummaryBTN.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_RemoveSummaryBTN.ForeColor = System.Drawing.Color.Black
        Me.OPT_RemoveSummaryBTN.Location = New System.Drawing.Point(56, 90)
        Me.OPT_RemoveSummaryBTN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_RemoveSummaryBTN.Name = "OPT_RemoveSummaryBTN"
        Me.OPT_RemoveSummaryBTN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_RemoveSummaryBTN.Size = New System.Drawing.Size(14, 14)
        Me.OPT_RemoveSummaryBTN.TabIndex = 1379
        Me.OPT_RemoveSummaryBTN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_Panels
        '
        Me.LB_Panels.BackColor = System.Drawing.Color.Black
    End Sub

End Class
