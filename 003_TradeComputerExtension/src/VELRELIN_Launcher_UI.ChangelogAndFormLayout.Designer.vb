Partial Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VELRELIN_Launcher_UI))
        Me.BTN_Keyboard.TabIndex = 1582
        Me.BTN_Keyboard.Text = "KEYBOARD"
        Me.BTN_Keyboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(553, 41)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(211, 20)
        Me.Label13.TabIndex = 1692
        Me.Label13.Text = "DOWNLOAD DATABASE"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_NewVersionAvailable.BackColor = System.Drawing.Color.Black
        Me.TXT_NewVersionAvailable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_NewVersionAvailable.ForeColor = System.Drawing.Color.Yellow
        Me.TXT_NewVersionAvailable.Location = New System.Drawing.Point(231, 745)
        Me.TXT_NewVersionAvailable.Name = "TXT_NewVersionAvailable"
        Me.TXT_NewVersionAvailable.Size = New System.Drawing.Size(778, 20)
        Me.TXT_NewVersionAvailable.TabIndex = 1583
        Me.TXT_NewVersionAvailable.Text = "NEW VELRELIN VERSION AVAILABLE"
        Me.TXT_NewVersionAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_NewVersionAvailable.Visible = False
        Me.AutoUpdateTimer.Interval = 500
        Me.Downloadbar.Location = New System.Drawing.Point(231, 745)
        Me.Downloadbar.Name = "Downloadbar"
        Me.Downloadbar.Size = New System.Drawing.Size(778, 4)
        Me.Downloadbar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Downloadbar.TabIndex = 1731
        Me.Downloadbar.Visible = False
        Me.Panel_Changelog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Changelog.Controls.Add(Me.LB_Log)
        Me.Panel_Changelog.Controls.Add(Me.Label57)
        Me.Panel_Changelog.Controls.Add(Me.Label58)
        Me.Panel_Changelog.Location = New System.Drawing.Point(231, 34)
        Me.Panel_Changelog.Name = "Panel_Changelog"
        Me.Panel_Changelog.Size = New System.Drawing.Size(778, 711)
        Me.Panel_Changelog.TabIndex = 1732
        Me.Panel_Changelog.Visible = False
        Me.LB_Log.BackColor = System.Drawing.Color.Black
        Me.LB_Log.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LB_Log.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_Log.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Log.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LB_Log.Location = New System.Drawing.Point(7, 43)
        Me.LB_Log.Name = "LB_Log"
        Me.LB_Log.ReadOnly = True
        Me.LB_Log.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.LB_Log.Size = New System.Drawing.Size(765, 662)
        Me.LB_Log.TabIndex = 1561
        Me.LB_Log.Text = ""
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label57.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(7, 38)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(764, 2)
        Me.Label57.TabIndex = 1559
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label58.BackColor = System.Drawing.Color.Black
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(7, 14)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(764, 20)
        Me.Label58.TabIndex = 1560
        Me.Label58.Text = "CHANGELOG HISTORY"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_Changelog.BackColor = System.Drawing.Color.Black
        Me.BTN_Changelog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Changelog.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Changelog.ForeColor = System.Drawing.Color.White
        Me.BTN_Changelog.Location = New System.Drawing.Point(15, 627)
        Me.BTN_Changelog.Name = "BTN_Changelog"
        Me.BTN_Changelog.Size = New System.Drawing.Size(200, 40)
        Me.BTN_Changelog.TabIndex = 1733
        Me.BTN_Changelog.Text = "CHANGELOG"
        Me.BTN_Changelog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Beta.BackColor = System.Drawing.Color.Gold
        Me.Label_Beta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Beta.ForeColor = System.Drawing.Color.Black
        Me.Label_Beta.Location = New System.Drawing.Point(15, 134)
        Me.Label_Beta.Name = "Label_Beta"
        Me.Label_Beta.Size = New System.Drawing.Size(200, 20)
        Me.Label_Beta.TabIndex = 1735
        Me.Label_Beta.Text = "NOW AVAILABLE"
        Me.Label_Beta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Beta.Visible = False
        Me.WARN_Database.BackColor = System.Drawing.Color.Black
        Me.WARN_Database.Image = CType(resources.GetObject("WARN_Database.Image"), System.Drawing.Image)
        Me.WARN_Database.Location = New System.Drawing.Point(20, 222)
        Me.WARN_Database.Name = "WARN_Database"
        Me.WARN_Database.Size = New System.Drawing.Size(30, 30)
        Me.WARN_Database.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.WARN_Database.TabIndex = 1734
        Me.WARN_Database.TabStop = False
        Me.WARN_Settings.BackColor = System.Drawing.Color.Black
        Me.WARN_Settings.Image = CType(resources.GetObject("WARN_Settings.Image"), System.Drawing.Image)
        Me.WARN_Settings.Location = New System.Drawing.Point(20, 322)
        Me.WARN_Settings.Name = "WARN_Settings"
        Me.WARN_Settings.Size = New System.Drawing.Size(30, 30)
        Me.WARN_Settings.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.WARN_Settings.TabIndex = 1580
        Me.WARN_Settings.TabStop = False
        Me.WARN_Extensions.BackColor = System.Drawing.Color.Black
        Me.WARN_Extensions.Image = CType(resources.GetObject("WARN_Extensions.Image"), System.Drawing.Image)
        Me.WARN_Extensions.Location = New System.Drawing.Point(20, 272)
        Me.WARN_Extensions.Name = "WARN_Extensions"
        Me.WARN_Extensions.Size = New System.Drawing.Size(30, 30)
        Me.WARN_Extensions.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.WARN_Extensions.TabIndex = 1579
        Me.WARN_Extensions.TabStop = False
        Me.WARN_Commander.BackColor = System.Drawing.Color.Black
        Me.WARN_Commander.Image = CType(resources.GetObject("WARN_Commander.Image"), System.Drawing.Image)
        Me.WARN_Commander.Location = New System.Drawing.Point(20, 172)
        Me.WARN_Commander.Name = "WARN_Commander"
        Me.WARN_Commander.Size = New System.Drawing.Size(30, 30)
        Me.WARN_Commander.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.WARN_Commander.TabIndex = 1578
        Me.WARN_Commander.TabStop = False
        Me.StandbyGif.Location = New System.Drawing.Point(85, 686)
        Me.StandbyGif.Name = "StandbyGif"
        Me.StandbyGif.Size = New System.Drawing.Size(58, 58)
        Me.StandbyGif.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.StandbyGif.TabIndex = 1424
        Me.StandbyGif.TabStop = False
        Me.Center_Logo.Location = New System.Drawing.Point(15, 34)
        Me.Center_Logo.Name = "Center_Logo"
        Me.Center_Logo.Size = New System.Drawing.Size(200, 120)
        Me.Center_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Center_Logo.TabIndex = 1
        Me.Center_Logo.TabStop = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(15.0!, 29.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1025, 768)
        Me.Controls.Add(Me.FRM_Extensions)
        Me.Controls.Add(Me.FRM_Settings)
        Me.Controls.Add(Me.FRM_Keyboard)
        Me.Controls.Add(Me.FRM_Databases)
        Me.Controls.Add(Me.FRM_Commander)
        Me.Controls.Add(Me.Label_Beta)
        Me.Controls.Add(Me.WARN_Database)
        Me.Controls.Add(Me.BTN_Changelog)
        Me.Controls.Add(Me.Panel_Changelog)
        Me.Controls.Add(Me.Downloadbar)
        Me.Controls.Add(Me.TXT_NewVersionAvailable)
        Me.Controls.Add(Me.BTN_Keyboard)
        Me.Controls.Add(Me.WARN_Settings)
        Me.Controls.Add(Me.WARN_Extensions)
        Me.Controls.Add(Me.WARN_Commander)
        Me.Controls.Add(Me.StandbyGif)
        Me.Controls.Add(Me.Center_Logo)
        Me.Controls.Add(Me.BTN_Report)
        Me.Controls.Add(Me.BTN_Min)
        Me.Controls.Add(Me.BTN_Exit)
        Me.Controls.Add(Me.Header)
        Me.Controls.Add(Me.BTN_Forum)
        Me.Controls.Add(Me.TXT_Version)
        Me.Controls.Add(Me.BTN_LaunchVELRELIN)
        Me.Controls.Add(Me.BTN_Donate)
        Me.Controls.Add(Me.BTN_Wiki)
        Me.Controls.Add(Me.BTN_Settings)
        Me.Controls.Add(Me.BTN_Extensions)
        Me.Controls.Add(Me.BTN_Databases)
        Me.Controls.Add(Me.BTN_Commander)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "VELRELIN_Launcher_UI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VELRELIN Launcher"
        Me.FRM_Commander.ResumeLayout(False)
        CType(Me.ShipPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG_Player, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Databases.ResumeLayout(False)
        CType(Me.DB_indicator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Extensions.ResumeLayout(False)
        Me.FRM_Extensions.PerformLayout()
        Me.Switchpanel_EDMC_OnOff.ResumeLayout(False)
        CType(Me.BTN_Relay_www, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_EDMC_www, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info_EDMC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info_Relay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_ProgressBar.ResumeLayout(False)
        Me.Panel_NorriVan.ResumeLayout(False)
        Me.Panel_NorriVan.PerformLayout()
        Me.Switchpanel_Relay_DynCPU.ResumeLayout(False)
        Me.Switchpanel_Relay_RESOnOff.ResumeLayout(False)
        Me.Switchpanel_Relay_UnknownStations.ResumeLayout(False)
        Me.GroupBox_InfoSphere.ResumeLayout(False)
        Me.GroupBox_InfoSphere.PerformLayout()
        CType(Me.TrackBar_SphereTradeRadius, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_TradeRadius, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_SwitchSelector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_SphereRadius, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Switchpanel_Relay_AttractionsNoYes.ResumeLayout(False)
        Me.Switchpanel_Relay_VisitedSphere.ResumeLayout(False)
        Me.Switchpanel_Relay_AutoManual.ResumeLayout(False)
        Me.Switchpanel_Relay_OnOff.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.EDMC_Standby, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Settings.ResumeLayout(False)
        Me.FRM_Keyboard.ResumeLayout(False)
        Me.Panel_Changelog.ResumeLayout(False)
        CType(Me.WARN_Database, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WARN_Settings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WARN_Extensions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WARN_Commander, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StandbyGif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Center_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
