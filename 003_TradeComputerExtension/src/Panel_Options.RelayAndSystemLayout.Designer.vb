Partial Class Panel_Options
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_AttractionsNoYes)
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_VisitedSphere)
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_AutoManual)
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_OnOff)
        Me.Panel_NorriVan.Controls.Add(Me.BTN_TraySetup)
        Me.Panel_NorriVan.Controls.Add(Me.Label8)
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
        Me.Panel_NorriVan.Controls.Add(Me.TXT_Service_On)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_Service_Off)
        Me.Panel_NorriVan.Controls.Add(Me.Label_Service)
        Me.Panel_NorriVan.Controls.Add(Me.Label_UpdateManagement)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_Update_Manual)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_Update_Automatic)
        Me.Panel_NorriVan.Controls.Add(Me.Relay_Highlight)
        Me.Panel_NorriVan.Location = New System.Drawing.Point(1, 102)
        Me.Panel_NorriVan.Name = "Panel_NorriVan"
        Me.Panel_NorriVan.Size = New System.Drawing.Size(730, 336)
        Me.Panel_NorriVan.TabIndex = 1931
        '
        'Switchpanel_Relay_RESOnOff
        '
        Me.Switchpanel_Relay_RESOnOff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switchpanel_Relay_RESOnOff.Controls.Add(Me.Switch_Relay_RESOnOff)
        Me.Switchpanel_Relay_RESOnOff.Location = New System.Drawing.Point(368, 154)
        Me.Switchpanel_Relay_RESOnOff.Name = "Switchpanel_Relay_RESOnOff"
        Me.Switchpanel_Relay_RESOnOff.Size = New System.Drawing.Size(70, 22)
        Me.Switchpanel_Relay_RESOnOff.TabIndex = 1896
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
        Me.TXT_RES_On.Location = New System.Drawing.Point(444, 157)
        Me.TXT_RES_On.Name = "TXT_RES_On"
        Me.TXT_RES_On.Size = New System.Drawing.Size(55, 25)
        Me.TXT_RES_On.TabIndex = 1895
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
        Me.TXT_RES_Off.Location = New System.Drawing.Point(333, 157)
        Me.TXT_RES_Off.Name = "TXT_RES_Off"
        Me.TXT_RES_Off.Size = New System.Drawing.Size(44, 25)
        Me.TXT_RES_Off.TabIndex = 1894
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
        Me.Label_RES.Location = New System.Drawing.Point(10, 157)
        Me.Label_RES.Name = "Label_RES"
        Me.Label_RES.Size = New System.Drawing.Size(398, 25)
        Me.Label_RES.TabIndex = 1893
        Me.Label_RES.Text = "ADD RESOURCE EXTRACTION SITES"
        Me.Label_RES.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Switchpanel_Relay_UnknownStations
        '
        Me.Switchpanel_Relay_UnknownStations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switchpanel_Relay_UnknownStations.Controls.Add(Me.Switch_Relay_UnknownStations)
        Me.Switchpanel_Relay_UnknownStations.Location = New System.Drawing.Point(368, 94)
        Me.Switchpanel_Relay_UnknownStations.Name = "Switchpanel_Relay_UnknownStations"
        Me.Switchpanel_Relay_UnknownStations.Size = New System.Drawing.Size(70, 22)
        Me.Switchpanel_Relay_UnknownStations.TabIndex = 1892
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
        Me.TXT_UnknownStations_Yes.Location = New System.Drawing.Point(444, 97)
        Me.TXT_UnknownStations_Yes.Name = "TXT_UnknownStations_Yes"
        Me.TXT_UnknownStations_Yes.Size = New System.Drawing.Size(55, 25)
        Me.TXT_UnknownStations_Yes.TabIndex = 1891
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
        Me.TXT_UnknownStations_No.Location = New System.Drawing.Point(333, 97)
        Me.TXT_UnknownStations_No.Name = "TXT_UnknownStations_No"
        Me.TXT_UnknownStations_No.Size = New System.Drawing.Size(44, 25)
        Me.TXT_UnknownStations_No.TabIndex = 1890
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
        Me.Label_UnknownStations.Location = New System.Drawing.Point(10, 97)
        Me.Label_UnknownStations.Name = "Label_UnknownStations"
        Me.Label_UnknownStations.Size = New System.Drawing.Size(383, 25)
        Me.Label_UnknownStations.TabIndex = 1889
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
        Me.GroupBox_InfoSphere.Location = New System.Drawing.Point(4, 210)
        Me.GroupBox_InfoSphere.Name = "GroupBox_InfoSphere"
        Me.GroupBox_InfoSphere.Size = New System.Drawing.Size(724, 122)
        Me.GroupBox_InfoSphere.TabIndex = 1884
        Me.GroupBox_InfoSphere.TabStop = False
        Me.GroupBox_InfoSphere.Text = " INFORMATION SPHERE "
        '
        'CB_TradeEff
        '
        Me.CB_TradeEff.BackColor = System.Drawing.Color.Black
        Me.CB_TradeEff.ForeColor = System.Drawing.Color.White
        Me.CB_TradeEff.FormattingEnabled = True
        Me.CB_TradeEff.Location = New System.Drawing.Point(653, 19)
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
        Me.Label_Efficiency.Location = New System.Drawing.Point(501, 23)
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
        Me.TrackBar_SphereTradeRadius.Size = New System.Drawing.Size(440, 69)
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
        Me.TrackBar_TradeRadius.Size = New System.Drawing.Size(440, 69)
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
        Me.Value_CenterStarSystem.Size = New System.Drawing.Size(250, 36)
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
        Me.Value_TradeRange.Location = New System.Drawing.Point(641, 80)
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
        Me.Value_SphereRange.Location = New System.Drawing.Point(641, 52)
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
        Me.BTN_SwitchSelector.Location = New System.Drawing.Point(448, 50)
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
        Me.Label_TradeRange.Location = New System.Drawing.Point(501, 80)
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
        Me.Label_SphereRange.Location = New System.Drawing.Point(501, 52)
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
        Me.TrackBar_SphereRadius.Size = New System.Drawing.Size(440, 69)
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
        Me.TXT_DynCPU_On.Location = New System.Drawing.Point(444, 187)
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
        Me.TXT_DynCPU_Off.Location = New System.Drawing.Point(326, 187)
        Me.TXT_DynCPU_Off.Name = "TXT_DynCPU_Off"
        Me.TXT_DynCPU_Off.Size = New System.Drawing.Size(55, 25)
        Me.TXT_DynCPU_Off.TabIndex = 1882
        Me.TXT_DynCPU_Off.Text = "OFF"
        Me.TXT_DynCPU_Off.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Switchpanel_Relay_DynCPU
        '
        Me.Switchpanel_Relay_DynCPU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switchpanel_Relay_DynCPU.Controls.Add(Me.Switch_Relay_DynCPU)
        Me.Switchpanel_Relay_DynCPU.Location = New System.Drawing.Point(368, 184)
        Me.Switchpanel_Relay_DynCPU.Name = "Switchpanel_Relay_DynCPU"
        Me.Switchpanel_Relay_DynCPU.Size = New System.Drawing.Size(69, 22)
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
        'Switchpanel_Relay_AttractionsNoYes
        '
        Me.Switchpanel_Relay_AttractionsNoYes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switchpanel_Relay_AttractionsNoYes.Controls.Add(Me.Switch_Relay_AttractionsNoYes)
        Me.Switchpanel_Relay_AttractionsNoYes.Location = New System.Drawing.Point(368, 124)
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
        Me.Switchpanel_Relay_VisitedSphere.Location = New System.Drawing.Point(368, 64)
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
        Me.Switchpanel_Relay_AutoManual.Location = New System.Drawing.Point(368, 34)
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
        Me.Switchpanel_Relay_OnOff.Location = New System.Drawing.Point(368, 4)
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
        Me.BTN_TraySetup.Location = New System.Drawing.Point(577, 104)
        Me.BTN_TraySetup.Name = "BTN_TraySetup"
        Me.BTN_TraySetup.Size = New System.Drawing.Size(145, 23)
        Me.BTN_TraySetup.TabIndex = 1873
        Me.BTN_TraySetup.Text = "TRAY SETUP"
        Me.BTN_TraySetup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(572, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(155, 33)
        Me.Label8.TabIndex = 1872
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_POI_All
        '
        Me.TXT_POI_All.AutoEllipsis = True
        Me.TXT_POI_All.AutoSize = True
        Me.TXT_POI_All.BackColor = System.Drawing.Color.Black
        Me.TXT_POI_All.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_POI_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_POI_All.ForeColor = System.Drawing.Color.White
        Me.TXT_POI_All.Location = New System.Drawing.Point(444, 127)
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
        Me.TXT_POI_Off.Location = New System.Drawing.Point(333, 127)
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
        Me.Label_POI.Location = New System.Drawing.Point(10, 127)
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
        Me.Label_DynamicCores.Location = New System.Drawing.Point(10, 187)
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
        Me.GroupBox1.Location = New System.Drawing.Point(572, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(155, 39)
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
        Me.TXT_Status.Size = New System.Drawing.Size(151, 20)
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
        Me.BTN_StartService.Location = New System.Drawing.Point(577, 7)
        Me.BTN_StartService.Name = "BTN_StartService"
        Me.BTN_StartService.Size = New System.Drawing.Size(145, 23)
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
        Me.TXT_UpdateAllInSphere.Location = New System.Drawing.Point(444, 67)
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
        Me.Label47.Location = New System.Drawing.Point(572, 2)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(155, 33)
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
        Me.TXT_Update_VisitedOnly.Location = New System.Drawing.Point(252, 67)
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
        Me.Label_UpdateMarkets.Location = New System.Drawing.Point(10, 67)
        Me.Label_UpdateMarkets.Name = "Label_UpdateMarkets"
        Me.Label_UpdateMarkets.Size = New System.Drawing.Size(288, 25)
        Me.Label_UpdateMarkets.TabIndex = 1792
        Me.Label_UpdateMarkets.Text = "UPDATE TRADE MARKETS"
        Me.Label_UpdateMarkets.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Service_On
        '
        Me.TXT_Service_On.AutoEllipsis = True
        Me.TXT_Service_On.AutoSize = True
        Me.TXT_Service_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Service_On.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Service_On.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Service_On.ForeColor = System.Drawing.Color.White
        Me.TXT_Service_On.Location = New System.Drawing.Point(444, 7)
        Me.TXT_Service_On.Name = "TXT_Service_On"
        Me.TXT_Service_On.Size = New System.Drawing.Size(44, 25)
        Me.TXT_Service_On.TabIndex = 1791
        Me.TXT_Service_On.Text = "ON"
        Me.TXT_Service_On.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Service_Off
        '
        Me.TXT_Service_Off.AutoEllipsis = True
        Me.TXT_Service_Off.AutoSize = True
        Me.TXT_Service_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Service_Off.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Service_Off.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Service_Off.ForeColor = System.Drawing.Color.White
        Me.TXT_Service_Off.Location = New System.Drawing.Point(316, 7)
        Me.TXT_Service_Off.Name = "TXT_Service_Off"
        Me.TXT_Service_Off.Size = New System.Drawing.Size(55, 25)
        Me.TXT_Service_Off.TabIndex = 1790
        Me.TXT_Service_Off.Text = "OFF"
        Me.TXT_Service_Off.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Service
        '
        Me.Label_Service.AutoEllipsis = True
        Me.Label_Service.AutoSize = True
        Me.Label_Service.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_Service.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Service.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Service.ForeColor = System.Drawing.Color.White
        Me.Label_Service.Location = New System.Drawing.Point(10, 7)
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
        Me.Label_UpdateManagement.ForeColor = System.Drawing.Color.White
        Me.Label_UpdateManagement.Location = New System.Drawing.Point(10, 37)
        Me.Label_UpdateManagement.Name = "Label_UpdateManagement"
        Me.Label_UpdateManagement.Size = New System.Drawing.Size(259, 25)
        Me.Label_UpdateManagement.TabIndex = 1797
        Me.Label_UpdateManagement.Text = "UPDATE MANAGEMENT"
        Me.Label_UpdateManagement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Update_Manual
        '
        Me.TXT_Update_Manual.AutoEllipsis = True
        Me.TXT_Update_Manual.AutoSize = True
        Me.TXT_Update_Manual.BackColor = System.Drawing.Color.Black
        Me.TXT_Update_Manual.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Update_Manual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Update_Manual.ForeColor = System.Drawing.Color.White
        Me.TXT_Update_Manual.Location = New System.Drawing.Point(293, 37)
        Me.TXT_Update_Manual.Name = "TXT_Update_Manual"
        Me.TXT_Update_Manual.Size = New System.Drawing.Size(102, 25)
        Me.TXT_Update_Manual.TabIndex = 1800
        Me.TXT_Update_Manual.Text = "MANUAL"
        Me.TXT_Update_Manual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Update_Automatic
        '
        Me.TXT_Update_Automatic.AutoEllipsis = True
        Me.TXT_Update_Automatic.AutoSize = True
        Me.TXT_Update_Automatic.BackColor = System.Drawing.Color.Black
        Me.TXT_Update_Automatic.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Update_Automatic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Update_Automatic.ForeColor = System.Drawing.Color.White
        Me.TXT_Update_Automatic.Location = New System.Drawing.Point(444, 37)
        Me.TXT_Update_Automatic.Name = "TXT_Update_Automatic"
        Me.TXT_Update_Automatic.Size = New System.Drawing.Size(142, 25)
        Me.TXT_Update_Automatic.TabIndex = 1801
        Me.TXT_Update_Automatic.Text = "AUTOMATIC"
        Me.TXT_Update_Automatic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Relay_Highlight
        '
        Me.Relay_Highlight.AutoEllipsis = True
        Me.Relay_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Relay_Highlight.Cursor = System.Windows.Forms.Cursors.Default
        Me.Relay_Highlight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Relay_Highlight.ForeColor = System.Drawing.Color.White
        Me.Relay_Highlight.Location = New System.Drawing.Point(6, 2)
        Me.Relay_Highlight.Name = "Relay_Highlight"
        Me.Relay_Highlight.Size = New System.Drawing.Size(561, 26)
        Me.Relay_Highlight.TabIndex = 1877
        Me.Relay_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Relay_Highlight.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(7, 74)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(716, 24)
        Me.Label9.TabIndex = 1930
        Me.Label9.Text = "VELRELIN RELAY WEB SERVICE"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(7, 98)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(720, 2)
        Me.Label6.TabIndex = 1929
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_LastEDDBUpdate
        '
        Me.Value_LastEDDBUpdate.BackColor = System.Drawing.Color.Black
        Me.Value_LastEDDBUpdate.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LastEDDBUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_LastEDDBUpdate.Location = New System.Drawing.Point(584, 450)
        Me.Value_LastEDDBUpdate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_LastEDDBUpdate.Name = "Value_LastEDDBUpdate"
        Me.Value_LastEDDBUpdate.Size = New System.Drawing.Size(133, 23)
        Me.Value_LastEDDBUpdate.TabIndex = 464
        Me.Value_LastEDDBUpdate.Text = "00/00/0000"
        Me.Value_LastEDDBUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_LastEDDBUpdate
        '
        Me.Label_LastEDDBUpdate.BackColor = System.Drawing.Color.Black
        Me.Label_LastEDDBUpdate.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_LastEDDBUpdate.ForeColor = System.Drawing.Color.White
        Me.Label_LastEDDBUpdate.Location = New System.Drawing.Point(15, 450)
        Me.Label_LastEDDBUpdate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_LastEDDBUpdate.Name = "Label_LastEDDBUpdate"
        Me.Label_LastEDDBUpdate.Size = New System.Drawing.Size(561, 23)
        Me.Label_LastEDDBUpdate.TabIndex = 463
        Me.Label_LastEDDBUpdate.Text = "LAST EDDB COMMODITY DATA UPDATE"
        Me.Label_LastEDDBUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label68.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(13, 440)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(706, 2)
        Me.Label68.TabIndex = 462
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_EDDN
        '
        Me.Label_EDDN.BackColor = System.Drawing.Color.Black
        Me.Label_EDDN.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_EDDN.ForeColor = System.Drawing.Color.White
        Me.Label_EDDN.Location = New System.Drawing.Point(39, 26)
        Me.Label_EDDN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_EDDN.Name = "Label_EDDN"
        Me.Label_EDDN.Size = New System.Drawing.Size(681, 23)
        Me.Label_EDDN.TabIndex = 460
        Me.Label_EDDN.Text = "SEND COMMODITY DATA TO EDDN"
        Me.Label_EDDN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_EDDN
        '
        Me.OPT_EDDN.BackColor = System.Drawing.Color.Black
        Me.OPT_EDDN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_EDDN.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_EDDN.ForeColor = System.Drawing.Color.Black
        Me.OPT_EDDN.Location = New System.Drawing.Point(17, 30)
        Me.OPT_EDDN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_EDDN.Name = "OPT_EDDN"
        Me.OPT_EDDN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_EDDN.Size = New System.Drawing.Size(14, 14)
        Me.OPT_EDDN.TabIndex = 461
        Me.OPT_EDDN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_System
        '
        Me.FRM_System.BackColor = System.Drawing.Color.Black
        Me.FRM_System.Controls.Add(Me.Label_RelayLog)
        Me.FRM_System.Controls.Add(Me.OPT_RelayLog)
        Me.FRM_System.Controls.Add(Me.Label_EventTrackerLog)
        Me.FRM_System.Controls.Add(Me.OPT_EventTrackerLog)
        Me.FRM_System.Controls.Add(Me.Label_Troubleshooting)
        Me.FRM_System.Controls.Add(Me.Label7)
        Me.FRM_System.Controls.Add(Me.WaitForTest)
        Me.FRM_System.Controls.Add(Me.PIC_Mon3)
        Me.FRM_System.Controls.Add(Me.PIC_Mon2)
        Me.FRM_System.Controls.Add(Me.PIC_Mon1)
        Me.FRM_System.Controls.Add(Me.PIC_Mon5)
        Me.FRM_System.Controls.Add(Me.PIC_Mon4)
        Me.FRM_System.Controls.Add(Me.PIC_Back)
        Me.FRM_System.Controls.Add(Me.RANK_BenchOverall)
        Me.FRM_System.Controls.Add(Me.Label_BenchOverall)
        Me.FRM_System.Controls.Add(Me.RANK_BenchHDDSSD)
        Me.FRM_System.Controls.Add(Me.RANK_BenchCPURAM)
        Me.FRM_System.Controls.Add(Me.TXT_BenchHDDSSD)
        Me.FRM_System.Controls.Add(Me.TXT_BenchCPURAM)
        Me.FRM_System.Controls.Add(Me.Value_BenchHDDSSD)
        Me.FRM_System.Controls.Add(Me.BTN_StartBenchmark)
        Me.FRM_System.Controls.Add(Me.Label_BenchHDDSSD)
        Me.FRM_System.Controls.Add(Me.OPT_BenchHDDSSD)
        Me.FRM_System.Controls.Add(Me.Label_BenchCPURAM)
        Me.FRM_System.Controls.Add(Me.OPT_BenchCPURAM)
        Me.FRM_System.Controls.Add(Me.Label_Monitor5)
        Me.FRM_System.Controls.Add(Me.OPT_Monitor5)
        Me.FRM_System.Controls.Add(Me.Label_Monitor4)
        Me.FRM_System.Controls.Add(Me.OPT_Monitor4)
        Me.FRM_System.Controls.Add(Me.Label_Monitor3)
        Me.FRM_System.Controls.Add(Me.OPT_Monitor3)
        Me.FRM_System.Controls.Add(Me.Label_Monitor2)
        Me.FRM_System.Controls.Add(Me.OPT_Monitor2)
        Me.FRM_System.Controls.Add(Me.Label_Monitor1)
        Me.FRM_System.Controls.Add(Me.OPT_Monitor1)
        Me.FRM_System.Controls.Add(Me.Label_MonitorsAll)
        Me.FRM_System.Controls.Add(Me.OPT_MonitorsAll)
        Me.FRM_System.Controls.Add(Me.Value_BenchCPURAM)
        Me.FRM_System.Controls.Add(Me.Label_Benchmark)
        Me.FRM_System.Controls.Add(Me.Label73)
        Me.FRM_System.Controls.Add(Me.Label_MMSetup)
        Me.FRM_System.Controls.Add(Me.OPT_MMSetup)
        Me.FRM_System.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_System.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_System.Location = New System.Drawing.Point(225, 30)
        Me.FRM_System.Name = "FRM_System"
        Me.FRM_System.Size = New System.Drawing.Size(733, 484)
        Me.FRM_System.TabIndex = 1304
        Me.FRM_System.TabStop = False
        Me.FRM_System.Text = " SYSTEM "
        '
        'Label_RelayLog
        '
        Me.Label_RelayLog.AutoEllipsis = True
        Me.Label_RelayLog.BackColor = System.Drawing.Color.Black
        Me.Label_RelayLog.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RelayLog.ForeColor = System.Drawing.Color.White
        Me.Label_RelayLog.Location = New System.Drawing.Point(77, 456)
        Me.Label_RelayLog.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_RelayLog.Name = "Label_RelayLog"
        Me.Label_RelayLog.Size = New System.Drawing.Size(250, 23)
        Me.Label_RelayLog.TabIndex = 1372
        Me.Label_RelayLog.Text = "VELRELIN-RELAY"
        Me.Label_RelayLog.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_RelayLog
        '
        Me.OPT_RelayLog.BackColor = System.Drawing.Color.Black
        Me.OPT_RelayLog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_RelayLog.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_RelayLog.ForeColor = System.Drawing.Color.Black
        Me.OPT_RelayLog.Location = New System.Drawing.Point(56, 460)
        Me.OPT_RelayLog.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_RelayLog.Name = "OPT_RelayLog"
        Me.OPT_RelayLog.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_RelayLog.Size = New System.Drawing.Size(14, 14)
        Me.OPT_RelayLog.TabIndex = 1373
        Me.OPT_RelayLog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_EventTrackerLog
        '
        Me.Label_EventTrackerLog.AutoEllipsis = True
        Me.Label_EventTrackerLog.BackColor = System.Drawing.Color.Black
        Me.Label_EventTrackerLog.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_EventTrackerLog.ForeColor = System.Drawing.Color.White
        Me.Label_EventTrackerLog.Location = New System.Drawing.Point(77, 426)
        Me.Label_EventTrackerLog.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_EventTrackerLog.Name = "Label_EventTrackerLog"
        Me.Label_EventTrackerLog.Size = New System.Drawing.Size(250, 23)
        Me.Label_EventTrackerLog.TabIndex = 1370
        Me.Label_EventTrackerLog.Text = "EVENTS"
        Me.Label_EventTrackerLog.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_EventTrackerLog
        '
        Me.OPT_EventTrackerLog.BackColor = System.Drawing.Color.Black
        Me.OPT_EventTrackerLog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_EventTrackerLog.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_EventTrackerLog.ForeColor = System.Drawing.Color.Black
        Me.OPT_EventTrackerLog.Location = New System.Drawing.Point(56, 430)
        Me.OPT_EventTrackerLog.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_EventTrackerLog.Name = "OPT_EventTrackerLog"
        Me.OPT_EventTrackerLog.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_EventTrackerLog.Size = New System.Drawing.Size(14, 14)
        Me.OPT_EventTrackerLog.TabIndex = 1371
        Me.OPT_EventTrackerLog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Troubleshooting
        '
        Me.Label_Troubleshooting.BackColor = System.Drawing.Color.Black
        Me.Label_Troubleshooting.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Troubleshooting.ForeColor = System.Drawing.Color.White
        Me.Label_Troubleshooting.Location = New System.Drawing.Point(15, 400)
        Me.Label_Troubleshooting.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Troubleshooting.Name = "Label_Troubleshooting"
        Me.Label_Troubleshooting.Size = New System.Drawing.Size(325, 23)
        Me.Label_Troubleshooting.TabIndex = 1367
        Me.Label_Troubleshooting.Text = "LOGS"
        Me.Label_Troubleshooting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(14, 392)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(706, 2)
        Me.Label7.TabIndex = 1366
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WaitForTest
        '
        Me.WaitForTest.BackColor = System.Drawing.Color.Black
        Me.WaitForTest.Image = My.Resources.Resources.Work_indicator
        Me.WaitForTest.Location = New System.Drawing.Point(58, 331)
        Me.WaitForTest.Name = "WaitForTest"
        Me.WaitForTest.Size = New System.Drawing.Size(14, 14)
        Me.WaitForTest.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
    End Sub

End Class
