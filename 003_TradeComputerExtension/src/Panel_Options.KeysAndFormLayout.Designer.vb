Partial Class Panel_Options
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.KeyAct14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct14.Location = New System.Drawing.Point(205, 379)
        Me.KeyAct14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct14.Name = "KeyAct14"
        Me.KeyAct14.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct14.TabIndex = 1646
        Me.KeyAct14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct12
        '
        Me.KeyAct12.BackColor = System.Drawing.Color.Black
        Me.KeyAct12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct12.Location = New System.Drawing.Point(205, 329)
        Me.KeyAct12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct12.Name = "KeyAct12"
        Me.KeyAct12.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct12.TabIndex = 1645
        Me.KeyAct12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct2
        '
        Me.KeyAct2.BackColor = System.Drawing.Color.Black
        Me.KeyAct2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct2.Location = New System.Drawing.Point(205, 79)
        Me.KeyAct2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct2.Name = "KeyAct2"
        Me.KeyAct2.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct2.TabIndex = 1644
        Me.KeyAct2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct11
        '
        Me.KeyAct11.BackColor = System.Drawing.Color.Black
        Me.KeyAct11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct11.Location = New System.Drawing.Point(205, 304)
        Me.KeyAct11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct11.Name = "KeyAct11"
        Me.KeyAct11.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct11.TabIndex = 1643
        Me.KeyAct11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct10
        '
        Me.KeyAct10.BackColor = System.Drawing.Color.Black
        Me.KeyAct10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct10.Location = New System.Drawing.Point(205, 279)
        Me.KeyAct10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct10.Name = "KeyAct10"
        Me.KeyAct10.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct10.TabIndex = 1642
        Me.KeyAct10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct9
        '
        Me.KeyAct9.BackColor = System.Drawing.Color.Black
        Me.KeyAct9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct9.Location = New System.Drawing.Point(205, 254)
        Me.KeyAct9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct9.Name = "KeyAct9"
        Me.KeyAct9.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct9.TabIndex = 1641
        Me.KeyAct9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct8
        '
        Me.KeyAct8.BackColor = System.Drawing.Color.Black
        Me.KeyAct8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct8.Location = New System.Drawing.Point(205, 229)
        Me.KeyAct8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct8.Name = "KeyAct8"
        Me.KeyAct8.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct8.TabIndex = 1640
        Me.KeyAct8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct7
        '
        Me.KeyAct7.BackColor = System.Drawing.Color.Black
        Me.KeyAct7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct7.Location = New System.Drawing.Point(205, 204)
        Me.KeyAct7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct7.Name = "KeyAct7"
        Me.KeyAct7.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct7.TabIndex = 1639
        Me.KeyAct7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct13
        '
        Me.KeyAct13.BackColor = System.Drawing.Color.Black
        Me.KeyAct13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct13.Location = New System.Drawing.Point(205, 354)
        Me.KeyAct13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct13.Name = "KeyAct13"
        Me.KeyAct13.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct13.TabIndex = 1638
        Me.KeyAct13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct6
        '
        Me.KeyAct6.BackColor = System.Drawing.Color.Black
        Me.KeyAct6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct6.Location = New System.Drawing.Point(205, 179)
        Me.KeyAct6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct6.Name = "KeyAct6"
        Me.KeyAct6.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct6.TabIndex = 1637
        Me.KeyAct6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct5
        '
        Me.KeyAct5.BackColor = System.Drawing.Color.Black
        Me.KeyAct5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct5.Location = New System.Drawing.Point(205, 154)
        Me.KeyAct5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct5.Name = "KeyAct5"
        Me.KeyAct5.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct5.TabIndex = 1636
        Me.KeyAct5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct4
        '
        Me.KeyAct4.BackColor = System.Drawing.Color.Black
        Me.KeyAct4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct4.Location = New System.Drawing.Point(205, 129)
        Me.KeyAct4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct4.Name = "KeyAct4"
        Me.KeyAct4.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct4.TabIndex = 1635
        Me.KeyAct4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct3
        '
        Me.KeyAct3.BackColor = System.Drawing.Color.Black
        Me.KeyAct3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct3.Location = New System.Drawing.Point(205, 104)
        Me.KeyAct3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct3.Name = "KeyAct3"
        Me.KeyAct3.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct3.TabIndex = 1634
        Me.KeyAct3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct1
        '
        Me.KeyAct1.BackColor = System.Drawing.Color.Black
        Me.KeyAct1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct1.Location = New System.Drawing.Point(205, 54)
        Me.KeyAct1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct1.Name = "KeyAct1"
        Me.KeyAct1.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct1.TabIndex = 1633
        Me.KeyAct1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAT_Trade
        '
        Me.CAT_Trade.BackColor = System.Drawing.Color.Black
        Me.CAT_Trade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAT_Trade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAT_Trade.ForeColor = System.Drawing.Color.White
        Me.CAT_Trade.Location = New System.Drawing.Point(8, 244)
        Me.CAT_Trade.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CAT_Trade.Name = "CAT_Trade"
        Me.CAT_Trade.Size = New System.Drawing.Size(190, 30)
        Me.CAT_Trade.TabIndex = 1632
        Me.CAT_Trade.Text = "TRADE"
        Me.CAT_Trade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAT_Personal
        '
        Me.CAT_Personal.BackColor = System.Drawing.Color.Black
        Me.CAT_Personal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAT_Personal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAT_Personal.ForeColor = System.Drawing.Color.White
        Me.CAT_Personal.Location = New System.Drawing.Point(8, 206)
        Me.CAT_Personal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CAT_Personal.Name = "CAT_Personal"
        Me.CAT_Personal.Size = New System.Drawing.Size(190, 30)
        Me.CAT_Personal.TabIndex = 1631
        Me.CAT_Personal.Text = "PERSONAL"
        Me.CAT_Personal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAT_Navigation
        '
        Me.CAT_Navigation.BackColor = System.Drawing.Color.Black
        Me.CAT_Navigation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAT_Navigation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAT_Navigation.ForeColor = System.Drawing.Color.White
        Me.CAT_Navigation.Location = New System.Drawing.Point(8, 168)
        Me.CAT_Navigation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CAT_Navigation.Name = "CAT_Navigation"
        Me.CAT_Navigation.Size = New System.Drawing.Size(190, 30)
        Me.CAT_Navigation.TabIndex = 1630
        Me.CAT_Navigation.Text = "NAVIGATION"
        Me.CAT_Navigation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAT_Databases
        '
        Me.CAT_Databases.BackColor = System.Drawing.Color.Black
        Me.CAT_Databases.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAT_Databases.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAT_Databases.ForeColor = System.Drawing.Color.White
        Me.CAT_Databases.Location = New System.Drawing.Point(8, 130)
        Me.CAT_Databases.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CAT_Databases.Name = "CAT_Databases"
        Me.CAT_Databases.Size = New System.Drawing.Size(190, 30)
        Me.CAT_Databases.TabIndex = 1629
        Me.CAT_Databases.Text = "DATABASES"
        Me.CAT_Databases.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAT_Camera
        '
        Me.CAT_Camera.BackColor = System.Drawing.Color.Black
        Me.CAT_Camera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAT_Camera.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAT_Camera.ForeColor = System.Drawing.Color.White
        Me.CAT_Camera.Location = New System.Drawing.Point(8, 92)
        Me.CAT_Camera.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CAT_Camera.Name = "CAT_Camera"
        Me.CAT_Camera.Size = New System.Drawing.Size(190, 30)
        Me.CAT_Camera.TabIndex = 1628
        Me.CAT_Camera.Text = "CAMERA"
        Me.CAT_Camera.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Keys
        '
        Me.TXT_Keys.BackColor = System.Drawing.Color.Black
        Me.TXT_Keys.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Keys.ForeColor = System.Drawing.Color.White
        Me.TXT_Keys.Location = New System.Drawing.Point(538, 24)
        Me.TXT_Keys.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Keys.Name = "TXT_Keys"
        Me.TXT_Keys.Size = New System.Drawing.Size(185, 20)
        Me.TXT_Keys.TabIndex = 1610
        Me.TXT_Keys.Text = "KEYS"
        Me.TXT_Keys.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label124.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(3, 44)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(724, 2)
        Me.Label124.TabIndex = 1607
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Action
        '
        Me.TXT_Action.BackColor = System.Drawing.Color.Black
        Me.TXT_Action.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Action.ForeColor = System.Drawing.Color.White
        Me.TXT_Action.Location = New System.Drawing.Point(205, 24)
        Me.TXT_Action.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Action.Name = "TXT_Action"
        Me.TXT_Action.Size = New System.Drawing.Size(308, 20)
        Me.TXT_Action.TabIndex = 1609
        Me.TXT_Action.Text = "ACTION"
        Me.TXT_Action.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Category
        '
        Me.TXT_Category.AutoEllipsis = True
        Me.TXT_Category.BackColor = System.Drawing.Color.Black
        Me.TXT_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Category.ForeColor = System.Drawing.Color.White
        Me.TXT_Category.Location = New System.Drawing.Point(8, 24)
        Me.TXT_Category.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Category.Name = "TXT_Category"
        Me.TXT_Category.Size = New System.Drawing.Size(190, 20)
        Me.TXT_Category.TabIndex = 1608
        Me.TXT_Category.Text = "CATEGORY"
        Me.TXT_Category.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAT_Interface
        '
        Me.CAT_Interface.BackColor = System.Drawing.Color.Black
        Me.CAT_Interface.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAT_Interface.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAT_Interface.ForeColor = System.Drawing.Color.White
        Me.CAT_Interface.Location = New System.Drawing.Point(8, 54)
        Me.CAT_Interface.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CAT_Interface.Name = "CAT_Interface"
        Me.CAT_Interface.Size = New System.Drawing.Size(190, 30)
        Me.CAT_Interface.TabIndex = 1606
        Me.CAT_Interface.Text = "INTERFACE"
        Me.CAT_Interface.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Wiki
        '
        Me.BTN_Wiki.BackColor = System.Drawing.Color.Black
        Me.BTN_Wiki.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Wiki.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Wiki.ForeColor = System.Drawing.Color.White
        Me.BTN_Wiki.Location = New System.Drawing.Point(12, 400)
        Me.BTN_Wiki.Name = "BTN_Wiki"
        Me.BTN_Wiki.Size = New System.Drawing.Size(200, 29)
        Me.BTN_Wiki.TabIndex = 1356
        Me.BTN_Wiki.Text = "WIKI"
        Me.BTN_Wiki.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Report
        '
        Me.BTN_Report.BackColor = System.Drawing.Color.Black
        Me.BTN_Report.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Report.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Report.ForeColor = System.Drawing.Color.White
        Me.BTN_Report.Location = New System.Drawing.Point(12, 480)
        Me.BTN_Report.Name = "BTN_Report"
        Me.BTN_Report.Size = New System.Drawing.Size(200, 29)
        Me.BTN_Report.TabIndex = 1357
        Me.BTN_Report.Text = "REPORT A BUG"
        Me.BTN_Report.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(14.0!, 31.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(978, 531)
        Me.Controls.Add(Me.FRM_Online)
        Me.Controls.Add(Me.FRM_AutoDestination)
        Me.Controls.Add(Me.FRM_Panel)
        Me.Controls.Add(Me.FRM_General)
        Me.Controls.Add(Me.FRM_System)
        Me.Controls.Add(Me.FRM_EventReporter)
        Me.Controls.Add(Me.FRM_Color)
        Me.Controls.Add(Me.FRM_Keybinds)
        Me.Controls.Add(Me.FRM_Sound)
        Me.Controls.Add(Me.BTN_Report)
        Me.Controls.Add(Me.BTN_Wiki)
        Me.Controls.Add(Me.Label_VELRELINVersion)
        Me.Controls.Add(Me.BTN_Keybinds)
        Me.Controls.Add(Me.BTN_System)
        Me.Controls.Add(Me.BTN_General)
        Me.Controls.Add(Me.BTN_EventReporter)
        Me.Controls.Add(Me.BTN_Donate)
        Me.Controls.Add(Me.BTN_Color)
        Me.Controls.Add(Me.BTN_Online)
        Me.Controls.Add(Me.BTN_Sound)
        Me.Controls.Add(Me.BTN_AutoDestination)
        Me.Controls.Add(Me.BTN_ConfigPanel)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.Panel_info)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.TB_Value)
        Me.Controls.Add(Me.Options_Border)
        Me.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Panel_Options"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "978; 531"
        Me.Text = "Panel_Options"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Silver
        Me.FRM_General.ResumeLayout(False)
        Me.FRM_Sound.ResumeLayout(False)
        Me.FRM_Sound.PerformLayout()
        CType(Me.VolumeBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Color.ResumeLayout(False)
        Me.FRM_Online.ResumeLayout(False)
        CType(Me.BTN_Relay_www, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info_Relay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_NorriVan.ResumeLayout(False)
        Me.Panel_NorriVan.PerformLayout()
        Me.Switchpanel_Relay_RESOnOff.ResumeLayout(False)
        Me.Switchpanel_Relay_UnknownStations.ResumeLayout(False)
        Me.GroupBox_InfoSphere.ResumeLayout(False)
        Me.GroupBox_InfoSphere.PerformLayout()
        CType(Me.TrackBar_SphereTradeRadius, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_TradeRadius, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_SwitchSelector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_SphereRadius, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Switchpanel_Relay_DynCPU.ResumeLayout(False)
        Me.Switchpanel_Relay_AttractionsNoYes.ResumeLayout(False)
        Me.Switchpanel_Relay_VisitedSphere.ResumeLayout(False)
        Me.Switchpanel_Relay_AutoManual.ResumeLayout(False)
        Me.Switchpanel_Relay_OnOff.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.FRM_System.ResumeLayout(False)
        CType(Me.WaitForTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Mon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Mon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Mon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Mon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Mon4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Panel.ResumeLayout(False)
        Me.FRM_AutoDestination.ResumeLayout(False)
        Me.FRM_EventReporter.ResumeLayout(False)
        Me.FRM_Keybinds.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
