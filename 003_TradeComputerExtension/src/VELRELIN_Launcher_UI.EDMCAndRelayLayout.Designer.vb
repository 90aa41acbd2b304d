Partial Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(VELRELIN_Launcher_UI))
        Me.EDMC_OptShipyardData.Location = New System.Drawing.Point(592, 124)
        Me.EDMC_OptShipyardData.Name = "EDMC_OptShipyardData"
        Me.EDMC_OptShipyardData.Size = New System.Drawing.Size(12, 12)
        Me.EDMC_OptShipyardData.TabIndex = 2331
        Me.EDMC_OptShipyardData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EDMC_OptLabelHangarData
        '
        Me.EDMC_OptLabelHangarData.AutoSize = True
        Me.EDMC_OptLabelHangarData.BackColor = System.Drawing.Color.Black
        Me.EDMC_OptLabelHangarData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EDMC_OptLabelHangarData.ForeColor = System.Drawing.Color.White
        Me.EDMC_OptLabelHangarData.Location = New System.Drawing.Point(610, 94)
        Me.EDMC_OptLabelHangarData.Name = "EDMC_OptLabelHangarData"
        Me.EDMC_OptLabelHangarData.Size = New System.Drawing.Size(200, 25)
        Me.EDMC_OptLabelHangarData.TabIndex = 2330
        Me.EDMC_OptLabelHangarData.Text = "SHIPS IN HANGAR"
        Me.EDMC_OptLabelHangarData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EDMC_OptHangarData
        '
        Me.EDMC_OptHangarData.BackColor = System.Drawing.Color.Black
        Me.EDMC_OptHangarData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EDMC_OptHangarData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EDMC_OptHangarData.ForeColor = System.Drawing.Color.White
        Me.EDMC_OptHangarData.Location = New System.Drawing.Point(592, 96)
        Me.EDMC_OptHangarData.Name = "EDMC_OptHangarData"
        Me.EDMC_OptHangarData.Size = New System.Drawing.Size(12, 12)
        Me.EDMC_OptHangarData.TabIndex = 2329
        Me.EDMC_OptHangarData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EDMC_OptLabelShipData
        '
        Me.EDMC_OptLabelShipData.AutoSize = True
        Me.EDMC_OptLabelShipData.BackColor = System.Drawing.Color.Black
        Me.EDMC_OptLabelShipData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EDMC_OptLabelShipData.ForeColor = System.Drawing.Color.White
        Me.EDMC_OptLabelShipData.Location = New System.Drawing.Point(411, 94)
        Me.EDMC_OptLabelShipData.Name = "EDMC_OptLabelShipData"
        Me.EDMC_OptLabelShipData.Size = New System.Drawing.Size(155, 25)
        Me.EDMC_OptLabelShipData.TabIndex = 2328
        Me.EDMC_OptLabelShipData.Text = "ACTUAL SHIP"
        Me.EDMC_OptLabelShipData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EDMC_OptShipData
        '
        Me.EDMC_OptShipData.BackColor = System.Drawing.Color.Black
        Me.EDMC_OptShipData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EDMC_OptShipData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EDMC_OptShipData.ForeColor = System.Drawing.Color.White
        Me.EDMC_OptShipData.Location = New System.Drawing.Point(393, 96)
        Me.EDMC_OptShipData.Name = "EDMC_OptShipData"
        Me.EDMC_OptShipData.Size = New System.Drawing.Size(12, 12)
        Me.EDMC_OptShipData.TabIndex = 2327
        Me.EDMC_OptShipData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EDMC_OptLabelCommodityData
        '
        Me.EDMC_OptLabelCommodityData.AutoSize = True
        Me.EDMC_OptLabelCommodityData.BackColor = System.Drawing.Color.Black
        Me.EDMC_OptLabelCommodityData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EDMC_OptLabelCommodityData.ForeColor = System.Drawing.Color.White
        Me.EDMC_OptLabelCommodityData.Location = New System.Drawing.Point(201, 122)
        Me.EDMC_OptLabelCommodityData.Name = "EDMC_OptLabelCommodityData"
        Me.EDMC_OptLabelCommodityData.Size = New System.Drawing.Size(264, 25)
        Me.EDMC_OptLabelCommodityData.TabIndex = 2326
        Me.EDMC_OptLabelCommodityData.Text = "MARKET COMMODITIES"
        Me.EDMC_OptLabelCommodityData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EDMC_OptCommodityData
        '
        Me.EDMC_OptCommodityData.BackColor = System.Drawing.Color.Black
        Me.EDMC_OptCommodityData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EDMC_OptCommodityData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EDMC_OptCommodityData.ForeColor = System.Drawing.Color.White
        Me.EDMC_OptCommodityData.Location = New System.Drawing.Point(183, 124)
        Me.EDMC_OptCommodityData.Name = "EDMC_OptCommodityData"
        Me.EDMC_OptCommodityData.Size = New System.Drawing.Size(12, 12)
        Me.EDMC_OptCommodityData.TabIndex = 2325
        Me.EDMC_OptCommodityData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EDMC_OptLabelPlayerData
        '
        Me.EDMC_OptLabelPlayerData.AutoSize = True
        Me.EDMC_OptLabelPlayerData.BackColor = System.Drawing.Color.Black
        Me.EDMC_OptLabelPlayerData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EDMC_OptLabelPlayerData.ForeColor = System.Drawing.Color.White
        Me.EDMC_OptLabelPlayerData.Location = New System.Drawing.Point(201, 94)
        Me.EDMC_OptLabelPlayerData.Name = "EDMC_OptLabelPlayerData"
        Me.EDMC_OptLabelPlayerData.Size = New System.Drawing.Size(251, 25)
        Me.EDMC_OptLabelPlayerData.TabIndex = 2324
        Me.EDMC_OptLabelPlayerData.Text = "PLAYER INFORMATION"
        Me.EDMC_OptLabelPlayerData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EDMC_OptPlayerData
        '
        Me.EDMC_OptPlayerData.BackColor = System.Drawing.Color.Black
        Me.EDMC_OptPlayerData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EDMC_OptPlayerData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EDMC_OptPlayerData.ForeColor = System.Drawing.Color.White
        Me.EDMC_OptPlayerData.Location = New System.Drawing.Point(183, 96)
        Me.EDMC_OptPlayerData.Name = "EDMC_OptPlayerData"
        Me.EDMC_OptPlayerData.Size = New System.Drawing.Size(12, 12)
        Me.EDMC_OptPlayerData.TabIndex = 2323
        Me.EDMC_OptPlayerData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Black
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(9, 94)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(226, 25)
        Me.Label14.TabIndex = 2322
        Me.Label14.Text = "DATA PROCESSING:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_ImportLog
        '
        Me.BTN_ImportLog.BackColor = System.Drawing.Color.Black
        Me.BTN_ImportLog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ImportLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ImportLog.ForeColor = System.Drawing.Color.White
        Me.BTN_ImportLog.Location = New System.Drawing.Point(681, 534)
        Me.BTN_ImportLog.Name = "BTN_ImportLog"
        Me.BTN_ImportLog.Size = New System.Drawing.Size(90, 20)
        Me.BTN_ImportLog.TabIndex = 2321
        Me.BTN_ImportLog.Text = "LOG"
        Me.BTN_ImportLog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Relay_www
        '
        Me.BTN_Relay_www.BackColor = System.Drawing.Color.Black
        Me.BTN_Relay_www.Image = CType(resources.GetObject("BTN_Relay_www.Image"), System.Drawing.Image)
        Me.BTN_Relay_www.Location = New System.Drawing.Point(724, 153)
        Me.BTN_Relay_www.Name = "BTN_Relay_www"
        Me.BTN_Relay_www.Size = New System.Drawing.Size(20, 20)
        Me.BTN_Relay_www.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Relay_www.TabIndex = 2320
        Me.BTN_Relay_www.TabStop = False
        '
        'BTN_EDMC_www
        '
        Me.BTN_EDMC_www.BackColor = System.Drawing.Color.Black
        Me.BTN_EDMC_www.Image = CType(resources.GetObject("BTN_EDMC_www.Image"), System.Drawing.Image)
        Me.BTN_EDMC_www.Location = New System.Drawing.Point(725, 9)
        Me.BTN_EDMC_www.Name = "BTN_EDMC_www"
        Me.BTN_EDMC_www.Size = New System.Drawing.Size(20, 20)
        Me.BTN_EDMC_www.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_EDMC_www.TabIndex = 2319
        Me.BTN_EDMC_www.TabStop = False
        '
        'Info_EDMC
        '
        Me.Info_EDMC.BackColor = System.Drawing.Color.Black
        Me.Info_EDMC.Image = My.Resources.Resources.info2
        Me.Info_EDMC.Location = New System.Drawing.Point(751, 9)
        Me.Info_EDMC.Name = "Info_EDMC"
        Me.Info_EDMC.Size = New System.Drawing.Size(20, 20)
        Me.Info_EDMC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_EDMC.TabIndex = 2318
        Me.Info_EDMC.TabStop = False
        '
        'Info_Relay
        '
        Me.Info_Relay.BackColor = System.Drawing.Color.Black
        Me.Info_Relay.Image = My.Resources.Resources.info2
        Me.Info_Relay.Location = New System.Drawing.Point(750, 153)
        Me.Info_Relay.Name = "Info_Relay"
        Me.Info_Relay.Size = New System.Drawing.Size(20, 20)
        Me.Info_Relay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_Relay.TabIndex = 2317
        Me.Info_Relay.TabStop = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(477, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(76, 20)
        Me.Label11.TabIndex = 1795
        Me.Label11.Text = "SERVICE"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(242, 682)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(293, 23)
        Me.Button1.TabIndex = 1730
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Panel_ProgressBar
        '
        Me.Panel_ProgressBar.Controls.Add(Me.TXT_Percent)
        Me.Panel_ProgressBar.Controls.Add(Me.TXT_TimeRun)
        Me.Panel_ProgressBar.Controls.Add(Me.EDDB_Progressbar)
        Me.Panel_ProgressBar.Controls.Add(Me.TXT_TimeLeft)
        Me.Panel_ProgressBar.Controls.Add(Me.TXT_EDDB_Process)
        Me.Panel_ProgressBar.Location = New System.Drawing.Point(0, 630)
        Me.Panel_ProgressBar.Name = "Panel_ProgressBar"
        Me.Panel_ProgressBar.Size = New System.Drawing.Size(774, 70)
        Me.Panel_ProgressBar.TabIndex = 1747
        '
        'TXT_Percent
        '
        Me.TXT_Percent.BackColor = System.Drawing.Color.Black
        Me.TXT_Percent.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Percent.ForeColor = System.Drawing.Color.White
        Me.TXT_Percent.Location = New System.Drawing.Point(660, 0)
        Me.TXT_Percent.Name = "TXT_Percent"
        Me.TXT_Percent.Size = New System.Drawing.Size(105, 35)
        Me.TXT_Percent.TabIndex = 1717
        Me.TXT_Percent.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TXT_TimeRun
        '
        Me.TXT_TimeRun.BackColor = System.Drawing.Color.Black
        Me.TXT_TimeRun.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TimeRun.ForeColor = System.Drawing.Color.White
        Me.TXT_TimeRun.Location = New System.Drawing.Point(12, 45)
        Me.TXT_TimeRun.Name = "TXT_TimeRun"
        Me.TXT_TimeRun.Size = New System.Drawing.Size(105, 20)
        Me.TXT_TimeRun.TabIndex = 1716
        Me.TXT_TimeRun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EDDB_Progressbar
        '
        Me.EDDB_Progressbar.Location = New System.Drawing.Point(12, 37)
        Me.EDDB_Progressbar.MarqueeAnimationSpeed = 10
        Me.EDDB_Progressbar.Name = "EDDB_Progressbar"
        Me.EDDB_Progressbar.Size = New System.Drawing.Size(750, 6)
        Me.EDDB_Progressbar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.EDDB_Progressbar.TabIndex = 1705
        '
        'TXT_TimeLeft
        '
        Me.TXT_TimeLeft.BackColor = System.Drawing.Color.Black
        Me.TXT_TimeLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TimeLeft.ForeColor = System.Drawing.Color.White
        Me.TXT_TimeLeft.Location = New System.Drawing.Point(657, 45)
        Me.TXT_TimeLeft.Name = "TXT_TimeLeft"
        Me.TXT_TimeLeft.Size = New System.Drawing.Size(105, 20)
        Me.TXT_TimeLeft.TabIndex = 1715
        Me.TXT_TimeLeft.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_EDDB_Process
        '
        Me.TXT_EDDB_Process.BackColor = System.Drawing.Color.Black
        Me.TXT_EDDB_Process.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_EDDB_Process.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_EDDB_Process.Location = New System.Drawing.Point(112, 17)
        Me.TXT_EDDB_Process.Name = "TXT_EDDB_Process"
        Me.TXT_EDDB_Process.Size = New System.Drawing.Size(550, 20)
        Me.TXT_EDDB_Process.TabIndex = 1583
        Me.TXT_EDDB_Process.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel_NorriVan
        '
        Me.Panel_NorriVan.Controls.Add(Me.Label5)
        Me.Panel_NorriVan.Controls.Add(Me.RELAY_OptLogFile)
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_DynCPU)
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_RESOnOff)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_RES_On)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_RES_Off)
        Me.Panel_NorriVan.Controls.Add(Me.Label_RES)
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_UnknownStations)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_UnknownStations_Yes)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_UnknownStations_No)
        Me.Panel_NorriVan.Controls.Add(Me.Label_UnknownStations)
        Me.Panel_NorriVan.Controls.Add(Me.GroupBox_InfoSphere)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_DynCPU_On)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_DynCPU_Off)
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_AttractionsNoYes)
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_VisitedSphere)
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_AutoManual)
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_OnOff)
        Me.Panel_NorriVan.Controls.Add(Me.BTN_TraySetup)
        Me.Panel_NorriVan.Controls.Add(Me.Label20)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_POI_All)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_POI_Off)
        Me.Panel_NorriVan.Controls.Add(Me.Label_POI)
        Me.Panel_NorriVan.Controls.Add(Me.Label_DynamicCores)
        Me.Panel_NorriVan.Controls.Add(Me.GroupBox1)
        Me.Panel_NorriVan.Controls.Add(Me.BTN_StartService)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_UpdateAllInSphere)
        Me.Panel_NorriVan.Controls.Add(Me.Label47)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_Update_VisitedOnly)
        Me.Panel_NorriVan.Controls.Add(Me.Label_UpdateMarkets)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_RelayService_On)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_RelayService_Off)
        Me.Panel_NorriVan.Controls.Add(Me.Label_Service)
        Me.Panel_NorriVan.Controls.Add(Me.Label_UpdateManagement)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_Update_Manual)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_Update_Automatic)
        Me.Panel_NorriVan.Controls.Add(Me.Relay_Highlight)
        Me.Panel_NorriVan.Location = New System.Drawing.Point(-1, 181)
        Me.Panel_NorriVan.Name = "Panel_NorriVan"
        Me.Panel_NorriVan.Size = New System.Drawing.Size(774, 338)
        Me.Panel_NorriVan.TabIndex = 1746
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(622, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(188, 25)
        Me.Label5.TabIndex = 2334
        Me.Label5.Text = "DEBUG LOG FILE"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RELAY_OptLogFile
        '
        Me.RELAY_OptLogFile.BackColor = System.Drawing.Color.Black
        Me.RELAY_OptLogFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RELAY_OptLogFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RELAY_OptLogFile.ForeColor = System.Drawing.Color.White
        Me.RELAY_OptLogFile.Location = New System.Drawing.Point(604, 150)
        Me.RELAY_OptLogFile.Name = "RELAY_OptLogFile"
        Me.RELAY_OptLogFile.Size = New System.Drawing.Size(12, 12)
        Me.RELAY_OptLogFile.TabIndex = 2333
        Me.RELAY_OptLogFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Switchpanel_Relay_DynCPU
        '
        Me.Switchpanel_Relay_DynCPU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switchpanel_Relay_DynCPU.Controls.Add(Me.Switch_Relay_DynCPU)
        Me.Switchpanel_Relay_DynCPU.Location = New System.Drawing.Point(400, 183)
        Me.Switchpanel_Relay_DynCPU.Name = "Switchpanel_Relay_DynCPU"
        Me.Switchpanel_Relay_DynCPU.Size = New System.Drawing.Size(70, 22)
        Me.Switchpanel_Relay_DynCPU.TabIndex = 1881
        '
        'Switch_Relay_DynCPU
        '
        Me.Switch_Relay_DynCPU.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Switch_Relay_DynCPU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switch_Relay_DynCPU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Switch_Relay_DynCPU.ForeColor = System.Drawing.Color.White
        Me.Switch_Relay_DynCPU.Location = New System.Drawing.Point(3, 2)
        Me.Switch_Relay_DynCPU.Name = "Switch_Relay_DynCPU"
        Me.Switch_Relay_DynCPU.Size = New System.Drawing.Size(32, 16)
        Me.Switch_Relay_DynCPU.TabIndex = 1875
        Me.Switch_Relay_DynCPU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Switchpanel_Relay_RESOnOff
        '
        Me.Switchpanel_Relay_RESOnOff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switchpanel_Relay_RESOnOff.Controls.Add(Me.Switch_Relay_RESOnOff)
        Me.Switchpanel_Relay_RESOnOff.Location = New System.Drawing.Point(400, 153)
        Me.Switchpanel_Relay_RESOnOff.Name = "Switchpanel_Relay_RESOnOff"
        Me.Switchpanel_Relay_RESOnOff.Size = New System.Drawing.Size(70, 22)
        Me.Switchpanel_Relay_RESOnOff.TabIndex = 1892
        '
        'Switch_Relay_RESOnOff
        '
        Me.Switch_Relay_RESOnOff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Switch_Relay_RESOnOff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switch_Relay_RESOnOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Switch_Relay_RESOnOff.ForeColor = System.Drawing.Color.White
        Me.Switch_Relay_RESOnOff.Location = New System.Drawing.Point(3, 2)
        Me.Switch_Relay_RESOnOff.Name = "Switch_Relay_RESOnOff"
        Me.Switch_Relay_RESOnOff.Size = New System.Drawing.Size(32, 16)
        Me.Switch_Relay_RESOnOff.TabIndex = 1875
        Me.Switch_Relay_RESOnOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_RES_On
        '
        Me.TXT_RES_On.AutoEllipsis = True
        Me.TXT_RES_On.AutoSize = True
        Me.TXT_RES_On.BackColor = System.Drawing.Color.Black
        Me.TXT_RES_On.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_RES_On.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RES_On.ForeColor = System.Drawing.Color.White
        Me.TXT_RES_On.Location = New System.Drawing.Point(476, 156)
        Me.TXT_RES_On.Name = "TXT_RES_On"
        Me.TXT_RES_On.Size = New System.Drawing.Size(55, 25)
        Me.TXT_RES_On.TabIndex = 1891
        Me.TXT_RES_On.Text = "YES"
        Me.TXT_RES_On.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_RES_Off
        '
        Me.TXT_RES_Off.AutoEllipsis = True
        Me.TXT_RES_Off.AutoSize = True
        Me.TXT_RES_Off.BackColor = System.Drawing.Color.Black
        Me.TXT_RES_Off.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_RES_Off.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RES_Off.ForeColor = System.Drawing.Color.White
        Me.TXT_RES_Off.Location = New System.Drawing.Point(365, 156)
        Me.TXT_RES_Off.Name = "TXT_RES_Off"
        Me.TXT_RES_Off.Size = New System.Drawing.Size(44, 25)
        Me.TXT_RES_Off.TabIndex = 1890
        Me.TXT_RES_Off.Text = "NO"
        Me.TXT_RES_Off.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_RES
        '
        Me.Label_RES.AutoEllipsis = True
        Me.Label_RES.AutoSize = True
        Me.Label_RES.BackColor = System.Drawing.Color.Black
        Me.Label_RES.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_RES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RES.ForeColor = System.Drawing.Color.White
        Me.Label_RES.Location = New System.Drawing.Point(16, 156)
        Me.Label_RES.Name = "Label_RES"
        Me.Label_RES.Size = New System.Drawing.Size(398, 25)
        Me.Label_RES.TabIndex = 1889
        Me.Label_RES.Text = "ADD RESOURCE EXTRACTION SITES"
        Me.Label_RES.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Switchpanel_Relay_UnknownStations
        '
        Me.Switchpanel_Relay_UnknownStations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switchpanel_Relay_UnknownStations.Controls.Add(Me.Switch_Relay_UnknownStations)
        Me.Switchpanel_Relay_UnknownStations.Location = New System.Drawing.Point(400, 93)
        Me.Switchpanel_Relay_UnknownStations.Name = "Switchpanel_Relay_UnknownStations"
        Me.Switchpanel_Relay_UnknownStations.Size = New System.Drawing.Size(70, 22)
        Me.Switchpanel_Relay_UnknownStations.TabIndex = 1888
        '
        'Switch_Relay_UnknownStations
        '
        Me.Switch_Relay_UnknownStations.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Switch_Relay_UnknownStations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switch_Relay_UnknownStations.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Switch_Relay_UnknownStations.ForeColor = System.Drawing.Color.White
        Me.Switch_Relay_UnknownStations.Location = New System.Drawing.Point(3, 2)
        Me.Switch_Relay_UnknownStations.Name = "Switch_Relay_UnknownStations"
        Me.Switch_Relay_UnknownStations.Size = New System.Drawing.Size(32, 16)
        Me.Switch_Relay_UnknownStations.TabIndex = 1875
        Me.Switch_Relay_UnknownStations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_UnknownStations_Yes
        '
        Me.TXT_UnknownStations_Yes.AutoEllipsis = True
        Me.TXT_UnknownStations_Yes.AutoSize = True
        Me.TXT_UnknownStations_Yes.BackColor = System.Drawing.Color.Black
        Me.TXT_UnknownStations_Yes.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_UnknownStations_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_UnknownStations_Yes.ForeColor = System.Drawing.Color.White
        Me.TXT_UnknownStations_Yes.Location = New System.Drawing.Point(476, 96)
        Me.TXT_UnknownStations_Yes.Name = "TXT_UnknownStations_Yes"
        Me.TXT_UnknownStations_Yes.Size = New System.Drawing.Size(55, 25)
        Me.TXT_UnknownStations_Yes.TabIndex = 1887
        Me.TXT_UnknownStations_Yes.Text = "YES"
        Me.TXT_UnknownStations_Yes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_UnknownStations_No
        '
        Me.TXT_UnknownStations_No.AutoEllipsis = True
        Me.TXT_UnknownStations_No.AutoSize = True
        Me.TXT_UnknownStations_No.BackColor = System.Drawing.Color.Black
        Me.TXT_UnknownStations_No.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_UnknownStations_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_UnknownStations_No.ForeColor = System.Drawing.Color.White
        Me.TXT_UnknownStations_No.Location = New System.Drawing.Point(365, 96)
        Me.TXT_UnknownStations_No.Name = "TXT_UnknownStations_No"
        Me.TXT_UnknownStations_No.Size = New System.Drawing.Size(44, 25)
        Me.TXT_UnknownStations_No.TabIndex = 1886
        Me.TXT_UnknownStations_No.Text = "NO"
        Me.TXT_UnknownStations_No.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_UnknownStations
        '
        Me.Label_UnknownStations.AutoEllipsis = True
        Me.Label_UnknownStations.AutoSize = True
        Me.Label_UnknownStations.BackColor = System.Drawing.Color.Black
        Me.Label_UnknownStations.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_UnknownStations.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_UnknownStations.ForeColor = System.Drawing.Color.White
        Me.Label_UnknownStations.Location = New System.Drawing.Point(16, 96)
        Me.Label_UnknownStations.Name = "Label_UnknownStations"
        Me.Label_UnknownStations.Size = New System.Drawing.Size(383, 25)
        Me.Label_UnknownStations.TabIndex = 1885
        Me.Label_UnknownStations.Text = "ADD UNEXPLORED STAR SYSTEMS"
        Me.Label_UnknownStations.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_InfoSphere
        '
        Me.GroupBox_InfoSphere.Controls.Add(Me.CB_TradeEff)
        Me.GroupBox_InfoSphere.Controls.Add(Me.Label_Efficiency)
        Me.GroupBox_InfoSphere.Controls.Add(Me.TrackBar_SphereTradeRadius)
        Me.GroupBox_InfoSphere.Controls.Add(Me.TrackBar_TradeRadius)
        Me.GroupBox_InfoSphere.Controls.Add(Me.Value_CenterStarSystem)
        Me.GroupBox_InfoSphere.Controls.Add(Me.Value_TradeRange)
        Me.GroupBox_InfoSphere.Controls.Add(Me.Value_SphereRange)
        Me.GroupBox_InfoSphere.Controls.Add(Me.BTN_SwitchSelector)
        Me.GroupBox_InfoSphere.Controls.Add(Me.Label_SphereCenter)
        Me.GroupBox_InfoSphere.Controls.Add(Me.Label_TradeRange)
        Me.GroupBox_InfoSphere.Controls.Add(Me.Label_SphereRange)
        Me.GroupBox_InfoSphere.Controls.Add(Me.TrackBar_SphereRadius)
        Me.GroupBox_InfoSphere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox_InfoSphere.ForeColor = System.Drawing.Color.White
        Me.GroupBox_InfoSphere.Location = New System.Drawing.Point(10, 210)
        Me.GroupBox_InfoSphere.Name = "GroupBox_InfoSphere"
        Me.GroupBox_InfoSphere.Size = New System.Drawing.Size(754, 122)
        Me.GroupBox_InfoSphere.TabIndex = 1884
        Me.GroupBox_InfoSphere.TabStop = False
        Me.GroupBox_InfoSphere.Text = " INFORMATION SPHERE "
        '
        'CB_TradeEff
        '
        Me.CB_TradeEff.BackColor = System.Drawing.Color.Black
        Me.CB_TradeEff.ForeColor = System.Drawing.Color.White
        Me.CB_TradeEff.FormattingEnabled = True
        Me.CB_TradeEff.Location = New System.Drawing.Point(690, 19)
        Me.CB_TradeEff.Name = "CB_TradeEff"
        Me.CB_TradeEff.Size = New System.Drawing.Size(60, 33)
        Me.CB_TradeEff.TabIndex = 1896
        '
        'Label_Efficiency
        '
        Me.Label_Efficiency.AutoSize = True
        Me.Label_Efficiency.BackColor = System.Drawing.Color.Black
        Me.Label_Efficiency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Efficiency.ForeColor = System.Drawing.Color.White
        Me.Label_Efficiency.Location = New System.Drawing.Point(535, 23)
        Me.Label_Efficiency.Name = "Label_Efficiency"
        Me.Label_Efficiency.Size = New System.Drawing.Size(224, 25)
        Me.Label_Efficiency.TabIndex = 1895
        Me.Label_Efficiency.Text = "TRADE EFFICIENCY:"
        Me.Label_Efficiency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBar_SphereTradeRadius
        '
        Me.TrackBar_SphereTradeRadius.LargeChange = 1
        Me.TrackBar_SphereTradeRadius.Location = New System.Drawing.Point(6, 52)
        Me.TrackBar_SphereTradeRadius.Minimum = 1
        Me.TrackBar_SphereTradeRadius.Name = "TrackBar_SphereTradeRadius"
        Me.TrackBar_SphereTradeRadius.Size = New System.Drawing.Size(469, 69)
        Me.TrackBar_SphereTradeRadius.TabIndex = 1885
        Me.TrackBar_SphereTradeRadius.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TrackBar_SphereTradeRadius.Value = 1
        '
        'TrackBar_TradeRadius
        '
        Me.TrackBar_TradeRadius.LargeChange = 1
        Me.TrackBar_TradeRadius.Location = New System.Drawing.Point(3, 73)
        Me.TrackBar_TradeRadius.Minimum = 1
        Me.TrackBar_TradeRadius.Name = "TrackBar_TradeRadius"
        Me.TrackBar_TradeRadius.Size = New System.Drawing.Size(469, 69)
        Me.TrackBar_TradeRadius.TabIndex = 1891
        Me.TrackBar_TradeRadius.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBar_TradeRadius.Value = 1
        Me.TrackBar_TradeRadius.Visible = False
        '
        'Value_CenterStarSystem
        '
        Me.Value_CenterStarSystem.AutoEllipsis = True
        Me.Value_CenterStarSystem.BackColor = System.Drawing.Color.Black
        Me.Value_CenterStarSystem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CenterStarSystem.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Value_CenterStarSystem.Location = New System.Drawing.Point(258, 13)
        Me.Value_CenterStarSystem.Name = "Value_CenterStarSystem"
        Me.Value_CenterStarSystem.Size = New System.Drawing.Size(279, 36)
        Me.Value_CenterStarSystem.TabIndex = 1894
        Me.Value_CenterStarSystem.Text = "CENTER STAR SYSTEM NAME"
        Me.Value_CenterStarSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TradeRange
        '
        Me.Value_TradeRange.AutoEllipsis = True
        Me.Value_TradeRange.AutoSize = True
        Me.Value_TradeRange.BackColor = System.Drawing.Color.Black
        Me.Value_TradeRange.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_TradeRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TradeRange.ForeColor = System.Drawing.Color.GreenYellow
        Me.Value_TradeRange.Location = New System.Drawing.Point(680, 80)
        Me.Value_TradeRange.Name = "Value_TradeRange"
        Me.Value_TradeRange.Size = New System.Drawing.Size(80, 25)
        Me.Value_TradeRange.TabIndex = 1893
        Me.Value_TradeRange.Text = "250 LY"
        Me.Value_TradeRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SphereRange
        '
        Me.Value_SphereRange.AutoEllipsis = True
        Me.Value_SphereRange.AutoSize = True
        Me.Value_SphereRange.BackColor = System.Drawing.Color.Black
        Me.Value_SphereRange.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_SphereRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SphereRange.ForeColor = System.Drawing.Color.Lime
        Me.Value_SphereRange.Location = New System.Drawing.Point(680, 52)
        Me.Value_SphereRange.Name = "Value_SphereRange"
        Me.Value_SphereRange.Size = New System.Drawing.Size(80, 25)
        Me.Value_SphereRange.TabIndex = 1892
        Me.Value_SphereRange.Text = "500 LY"
        Me.Value_SphereRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_SwitchSelector
        '
        Me.BTN_SwitchSelector.BackColor = System.Drawing.Color.Black
        Me.BTN_SwitchSelector.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_SwitchSelector.Image = My.Resources.Resources.regler1
        Me.BTN_SwitchSelector.Location = New System.Drawing.Point(480, 50)
        Me.BTN_SwitchSelector.Name = "BTN_SwitchSelector"
        Me.BTN_SwitchSelector.Size = New System.Drawing.Size(45, 45)
        Me.BTN_SwitchSelector.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_SwitchSelector.TabIndex = 1889
        Me.BTN_SwitchSelector.TabStop = False
        '
        'Label_SphereCenter
        '
        Me.Label_SphereCenter.AutoSize = True
        Me.Label_SphereCenter.BackColor = System.Drawing.Color.Black
        Me.Label_SphereCenter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SphereCenter.ForeColor = System.Drawing.Color.White
        Me.Label_SphereCenter.Location = New System.Drawing.Point(9, 23)
        Me.Label_SphereCenter.Name = "Label_SphereCenter"
        Me.Label_SphereCenter.Size = New System.Drawing.Size(358, 25)
        Me.Label_SphereCenter.TabIndex = 1888
        Me.Label_SphereCenter.Text = "SPHERE CENTER STAR SYSTEM:"
        Me.Label_SphereCenter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_TradeRange
        '
        Me.Label_TradeRange.AutoSize = True
        Me.Label_TradeRange.BackColor = System.Drawing.Color.Black
        Me.Label_TradeRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TradeRange.ForeColor = System.Drawing.Color.White
        Me.Label_TradeRange.Location = New System.Drawing.Point(535, 80)
        Me.Label_TradeRange.Name = "Label_TradeRange"
        Me.Label_TradeRange.Size = New System.Drawing.Size(171, 25)
        Me.Label_TradeRange.TabIndex = 1887
        Me.Label_TradeRange.Text = "TRADE RANGE:"
        Me.Label_TradeRange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_SphereRange
        '
        Me.Label_SphereRange.AutoSize = True
        Me.Label_SphereRange.BackColor = System.Drawing.Color.Black
        Me.Label_SphereRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SphereRange.ForeColor = System.Drawing.Color.White
        Me.Label_SphereRange.Location = New System.Drawing.Point(535, 52)
        Me.Label_SphereRange.Name = "Label_SphereRange"
        Me.Label_SphereRange.Size = New System.Drawing.Size(185, 25)
        Me.Label_SphereRange.TabIndex = 1886
        Me.Label_SphereRange.Text = "SPHERE RANGE:"
        Me.Label_SphereRange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBar_SphereRadius
        '
        Me.TrackBar_SphereRadius.LargeChange = 1
        Me.TrackBar_SphereRadius.Location = New System.Drawing.Point(3, 45)
        Me.TrackBar_SphereRadius.Minimum = 1
        Me.TrackBar_SphereRadius.Name = "TrackBar_SphereRadius"
        Me.TrackBar_SphereRadius.Size = New System.Drawing.Size(469, 69)
        Me.TrackBar_SphereRadius.TabIndex = 1890
        Me.TrackBar_SphereRadius.Value = 1
        Me.TrackBar_SphereRadius.Visible = False
        '
        'TXT_DynCPU_On
        '
        Me.TXT_DynCPU_On.AutoEllipsis = True
        Me.TXT_DynCPU_On.AutoSize = True
        Me.TXT_DynCPU_On.BackColor = System.Drawing.Color.Black
        Me.TXT_DynCPU_On.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_DynCPU_On.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DynCPU_On.ForeColor = System.Drawing.Color.White
        Me.TXT_DynCPU_On.Location = New System.Drawing.Point(476, 186)
        Me.TXT_DynCPU_On.Name = "TXT_DynCPU_On"
        Me.TXT_DynCPU_On.Size = New System.Drawing.Size(44, 25)
        Me.TXT_DynCPU_On.TabIndex = 1883
        Me.TXT_DynCPU_On.Text = "ON"
        Me.TXT_DynCPU_On.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_DynCPU_Off
        '
        Me.TXT_DynCPU_Off.AutoEllipsis = True
        Me.TXT_DynCPU_Off.AutoSize = True
        Me.TXT_DynCPU_Off.BackColor = System.Drawing.Color.Black
        Me.TXT_DynCPU_Off.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_DynCPU_Off.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DynCPU_Off.ForeColor = System.Drawing.Color.White
        Me.TXT_DynCPU_Off.Location = New System.Drawing.Point(358, 186)
        Me.TXT_DynCPU_Off.Name = "TXT_DynCPU_Off"
        Me.TXT_DynCPU_Off.Size = New System.Drawing.Size(55, 25)
        Me.TXT_DynCPU_Off.TabIndex = 1882
        Me.TXT_DynCPU_Off.Text = "OFF"
        Me.TXT_DynCPU_Off.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Switchpanel_Relay_AttractionsNoYes
        '
        Me.Switchpanel_Relay_AttractionsNoYes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switchpanel_Relay_AttractionsNoYes.Controls.Add(Me.Switch_Relay_AttractionsNoYes)
        Me.Switchpanel_Relay_AttractionsNoYes.Location = New System.Drawing.Point(400, 123)
        Me.Switchpanel_Relay_AttractionsNoYes.Name = "Switchpanel_Relay_AttractionsNoYes"
        Me.Switchpanel_Relay_AttractionsNoYes.Size = New System.Drawing.Size(70, 22)
        Me.Switchpanel_Relay_AttractionsNoYes.TabIndex = 1880
        '
        'Switch_Relay_AttractionsNoYes
        '
        Me.Switch_Relay_AttractionsNoYes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Switch_Relay_AttractionsNoYes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switch_Relay_AttractionsNoYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Switch_Relay_AttractionsNoYes.ForeColor = System.Drawing.Color.White
        Me.Switch_Relay_AttractionsNoYes.Location = New System.Drawing.Point(3, 2)
        Me.Switch_Relay_AttractionsNoYes.Name = "Switch_Relay_AttractionsNoYes"
        Me.Switch_Relay_AttractionsNoYes.Size = New System.Drawing.Size(32, 16)
        Me.Switch_Relay_AttractionsNoYes.TabIndex = 1875
        Me.Switch_Relay_AttractionsNoYes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Switchpanel_Relay_VisitedSphere
        '
        Me.Switchpanel_Relay_VisitedSphere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switchpanel_Relay_VisitedSphere.Controls.Add(Me.Switch_Relay_VisitedSphere)
        Me.Switchpanel_Relay_VisitedSphere.Location = New System.Drawing.Point(400, 63)
        Me.Switchpanel_Relay_VisitedSphere.Name = "Switchpanel_Relay_VisitedSphere"
        Me.Switchpanel_Relay_VisitedSphere.Size = New System.Drawing.Size(70, 22)
        Me.Switchpanel_Relay_VisitedSphere.TabIndex = 1879
        '
        'Switch_Relay_VisitedSphere
        '
        Me.Switch_Relay_VisitedSphere.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Switch_Relay_VisitedSphere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switch_Relay_VisitedSphere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Switch_Relay_VisitedSphere.ForeColor = System.Drawing.Color.White
        Me.Switch_Relay_VisitedSphere.Location = New System.Drawing.Point(3, 2)
        Me.Switch_Relay_VisitedSphere.Name = "Switch_Relay_VisitedSphere"
        Me.Switch_Relay_VisitedSphere.Size = New System.Drawing.Size(32, 16)
        Me.Switch_Relay_VisitedSphere.TabIndex = 1875
        Me.Switch_Relay_VisitedSphere.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Switchpanel_Relay_AutoManual
        '
        Me.Switchpanel_Relay_AutoManual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switchpanel_Relay_AutoManual.Controls.Add(Me.Switch_Relay_AutoManual)
        Me.Switchpanel_Relay_AutoManual.Location = New System.Drawing.Point(400, 33)
        Me.Switchpanel_Relay_AutoManual.Name = "Switchpanel_Relay_AutoManual"
        Me.Switchpanel_Relay_AutoManual.Size = New System.Drawing.Size(70, 22)
        Me.Switchpanel_Relay_AutoManual.TabIndex = 1878
        '
        'Switch_Relay_AutoManual
        '
        Me.Switch_Relay_AutoManual.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Switch_Relay_AutoManual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switch_Relay_AutoManual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Switch_Relay_AutoManual.ForeColor = System.Drawing.Color.White
        Me.Switch_Relay_AutoManual.Location = New System.Drawing.Point(3, 2)
        Me.Switch_Relay_AutoManual.Name = "Switch_Relay_AutoManual"
        Me.Switch_Relay_AutoManual.Size = New System.Drawing.Size(32, 16)
        Me.Switch_Relay_AutoManual.TabIndex = 1875
        Me.Switch_Relay_AutoManual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Switchpanel_Relay_OnOff
        '
        Me.Switchpanel_Relay_OnOff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switchpanel_Relay_OnOff.Controls.Add(Me.Switch_Relay_OnOff)
        Me.Switchpanel_Relay_OnOff.Location = New System.Drawing.Point(400, 3)
        Me.Switchpanel_Relay_OnOff.Name = "Switchpanel_Relay_OnOff"
        Me.Switchpanel_Relay_OnOff.Size = New System.Drawing.Size(70, 22)
        Me.Switchpanel_Relay_OnOff.TabIndex = 1876
        '
        'Switch_Relay_OnOff
        '
        Me.Switch_Relay_OnOff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Switch_Relay_OnOff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switch_Relay_OnOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Switch_Relay_OnOff.ForeColor = System.Drawing.Color.White
        Me.Switch_Relay_OnOff.Location = New System.Drawing.Point(3, 2)
        Me.Switch_Relay_OnOff.Name = "Switch_Relay_OnOff"
        Me.Switch_Relay_OnOff.Size = New System.Drawing.Size(32, 16)
        Me.Switch_Relay_OnOff.TabIndex = 1875
        Me.Switch_Relay_OnOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_TraySetup
        '
        Me.BTN_TraySetup.AutoEllipsis = True
        Me.BTN_TraySetup.BackColor = System.Drawing.Color.Black
        Me.BTN_TraySetup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BTN_TraySetup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_TraySetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_TraySetup.ForeColor = System.Drawing.Color.White
        Me.BTN_TraySetup.Location = New System.Drawing.Point(609, 104)
        Me.BTN_TraySetup.Name = "BTN_TraySetup"
        Me.BTN_TraySetup.Size = New System.Drawing.Size(155, 23)
        Me.BTN_TraySetup.TabIndex = 1873
        Me.BTN_TraySetup.Text = "TRAY SETUP"
        Me.BTN_TraySetup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.BackColor = System.Drawing.Color.Black
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(604, 99)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(165, 33)
        Me.Label20.TabIndex = 1872
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_POI_All
        '
        Me.TXT_POI_All.AutoEllipsis = True
        Me.TXT_POI_All.AutoSize = True
        Me.TXT_POI_All.BackColor = System.Drawing.Color.Black
        Me.TXT_POI_All.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_POI_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_POI_All.ForeColor = System.Drawing.Color.White
        Me.TXT_POI_All.Location = New System.Drawing.Point(476, 126)
        Me.TXT_POI_All.Name = "TXT_POI_All"
        Me.TXT_POI_All.Size = New System.Drawing.Size(55, 25)
        Me.TXT_POI_All.TabIndex = 1871
        Me.TXT_POI_All.Text = "YES"
        Me.TXT_POI_All.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_POI_Off
        '
        Me.TXT_POI_Off.AutoEllipsis = True
        Me.TXT_POI_Off.AutoSize = True
        Me.TXT_POI_Off.BackColor = System.Drawing.Color.Black
        Me.TXT_POI_Off.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_POI_Off.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_POI_Off.ForeColor = System.Drawing.Color.White
        Me.TXT_POI_Off.Location = New System.Drawing.Point(365, 126)
        Me.TXT_POI_Off.Name = "TXT_POI_Off"
        Me.TXT_POI_Off.Size = New System.Drawing.Size(44, 25)
        Me.TXT_POI_Off.TabIndex = 1867
        Me.TXT_POI_Off.Text = "NO"
        Me.TXT_POI_Off.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_POI
        '
        Me.Label_POI.AutoEllipsis = True
        Me.Label_POI.AutoSize = True
        Me.Label_POI.BackColor = System.Drawing.Color.Black
        Me.Label_POI.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_POI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_POI.ForeColor = System.Drawing.Color.White
        Me.Label_POI.Location = New System.Drawing.Point(16, 126)
        Me.Label_POI.Name = "Label_POI"
        Me.Label_POI.Size = New System.Drawing.Size(351, 25)
        Me.Label_POI.TabIndex = 1865
        Me.Label_POI.Text = "ADD PLANETARY ATTRACTIONS"
        Me.Label_POI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_DynamicCores
        '
        Me.Label_DynamicCores.AutoEllipsis = True
        Me.Label_DynamicCores.AutoSize = True
        Me.Label_DynamicCores.BackColor = System.Drawing.Color.Black
        Me.Label_DynamicCores.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_DynamicCores.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_DynamicCores.ForeColor = System.Drawing.Color.White
        Me.Label_DynamicCores.Location = New System.Drawing.Point(16, 186)
        Me.Label_DynamicCores.Name = "Label_DynamicCores"
        Me.Label_DynamicCores.Size = New System.Drawing.Size(310, 25)
        Me.Label_DynamicCores.TabIndex = 1864
        Me.Label_DynamicCores.Text = "DYNAMIC CPU CORE USAGE"
        Me.Label_DynamicCores.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TXT_Status)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(604, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(165, 39)
        Me.GroupBox1.TabIndex = 1828
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " STATUS "
        '
        'TXT_Status
        '
        Me.TXT_Status.AutoEllipsis = True
        Me.TXT_Status.BackColor = System.Drawing.Color.Black
        Me.TXT_Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Status.ForeColor = System.Drawing.Color.White
        Me.TXT_Status.Location = New System.Drawing.Point(2, 13)
        Me.TXT_Status.Name = "TXT_Status"
        Me.TXT_Status.Size = New System.Drawing.Size(160, 20)
        Me.TXT_Status.TabIndex = 1829
        Me.TXT_Status.Text = "AUTOMATIC"
        Me.TXT_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_StartService
        '
        Me.BTN_StartService.AutoEllipsis = True
        Me.BTN_StartService.BackColor = System.Drawing.Color.LimeGreen
        Me.BTN_StartService.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BTN_StartService.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_StartService.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_StartService.ForeColor = System.Drawing.Color.Black
        Me.BTN_StartService.Location = New System.Drawing.Point(609, 7)
        Me.BTN_StartService.Name = "BTN_StartService"
        Me.BTN_StartService.Size = New System.Drawing.Size(155, 23)
        Me.BTN_StartService.TabIndex = 1803
        Me.BTN_StartService.Text = "START SERVICE"
        Me.BTN_StartService.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_UpdateAllInSphere
        '
        Me.TXT_UpdateAllInSphere.AutoEllipsis = True
        Me.TXT_UpdateAllInSphere.AutoSize = True
        Me.TXT_UpdateAllInSphere.BackColor = System.Drawing.Color.Black
        Me.TXT_UpdateAllInSphere.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_UpdateAllInSphere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_UpdateAllInSphere.ForeColor = System.Drawing.Color.White
        Me.TXT_UpdateAllInSphere.Location = New System.Drawing.Point(476, 66)
        Me.TXT_UpdateAllInSphere.Name = "TXT_UpdateAllInSphere"
        Me.TXT_UpdateAllInSphere.Size = New System.Drawing.Size(170, 25)
        Me.TXT_UpdateAllInSphere.TabIndex = 1796
        Me.TXT_UpdateAllInSphere.Text = "ALL IN SPHERE"
        Me.TXT_UpdateAllInSphere.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.AutoEllipsis = True
        Me.Label47.BackColor = System.Drawing.Color.Black
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(604, 2)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(165, 33)
        Me.Label47.TabIndex = 1802
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Update_VisitedOnly
        '
        Me.TXT_Update_VisitedOnly.AutoEllipsis = True
        Me.TXT_Update_VisitedOnly.AutoSize = True
        Me.TXT_Update_VisitedOnly.BackColor = System.Drawing.Color.Black
        Me.TXT_Update_VisitedOnly.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Update_VisitedOnly.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Update_VisitedOnly.ForeColor = System.Drawing.Color.White
        Me.TXT_Update_VisitedOnly.Location = New System.Drawing.Point(284, 66)
        Me.TXT_Update_VisitedOnly.Name = "TXT_Update_VisitedOnly"
        Me.TXT_Update_VisitedOnly.Size = New System.Drawing.Size(161, 25)
        Me.TXT_Update_VisitedOnly.TabIndex = 1795
        Me.TXT_Update_VisitedOnly.Text = "VISITED ONLY"
        Me.TXT_Update_VisitedOnly.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_UpdateMarkets
        '
        Me.Label_UpdateMarkets.AutoEllipsis = True
        Me.Label_UpdateMarkets.AutoSize = True
        Me.Label_UpdateMarkets.BackColor = System.Drawing.Color.Black
        Me.Label_UpdateMarkets.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_UpdateMarkets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_UpdateMarkets.ForeColor = System.Drawing.Color.White
        Me.Label_UpdateMarkets.Location = New System.Drawing.Point(16, 66)
        Me.Label_UpdateMarkets.Name = "Label_UpdateMarkets"
        Me.Label_UpdateMarkets.Size = New System.Drawing.Size(288, 25)
        Me.Label_UpdateMarkets.TabIndex = 1792
        Me.Label_UpdateMarkets.Text = "UPDATE TRADE MARKETS"
        Me.Label_UpdateMarkets.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_RelayService_On
        '
        Me.TXT_RelayService_On.AutoEllipsis = True
        Me.TXT_RelayService_On.AutoSize = True
        Me.TXT_RelayService_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_RelayService_On.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_RelayService_On.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RelayService_On.ForeColor = System.Drawing.Color.White
        Me.TXT_RelayService_On.Location = New System.Drawing.Point(476, 6)
        Me.TXT_RelayService_On.Name = "TXT_RelayService_On"
        Me.TXT_RelayService_On.Size = New System.Drawing.Size(44, 25)
        Me.TXT_RelayService_On.TabIndex = 1791
        Me.TXT_RelayService_On.Text = "ON"
        Me.TXT_RelayService_On.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_RelayService_Off
        '
        Me.TXT_RelayService_Off.AutoEllipsis = True
        Me.TXT_RelayService_Off.AutoSize = True
        Me.TXT_RelayService_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_RelayService_Off.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_RelayService_Off.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RelayService_Off.ForeColor = System.Drawing.Color.White
        Me.TXT_RelayService_Off.Location = New System.Drawing.Point(358, 6)
        Me.TXT_RelayService_Off.Name = "TXT_RelayService_Off"
        Me.TXT_RelayService_Off.Size = New System.Drawing.Size(55, 25)
        Me.TXT_RelayService_Off.TabIndex = 1790
        Me.TXT_RelayService_Off.Text = "OFF"
        Me.TXT_RelayService_Off.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Service
        '
        Me.Label_Service.AutoEllipsis = True
        Me.Label_Service.AutoSize = True
        Me.Label_Service.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_Service.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Service.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Service.ForeColor = System.Drawing.Color.White
        Me.Label_Service.Location = New System.Drawing.Point(16, 6)
        Me.Label_Service.Name = "Label_Service"
        Me.Label_Service.Size = New System.Drawing.Size(233, 25)
        Me.Label_Service.TabIndex = 1748
        Me.Label_Service.Text = "VELRELIN-RELAY SERVICE"
        Me.Label_Service.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_UpdateManagement
        '
        Me.Label_UpdateManagement.AutoEllipsis = True
        Me.Label_UpdateManagement.AutoSize = True
        Me.Label_UpdateManagement.BackColor = System.Drawing.Color.Black
        Me.Label_UpdateManagement.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_UpdateManagement.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
