Partial Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.OPT_Tooltips_On.TabIndex = 1629
        Me.OPT_Tooltips_On.Text = "ON"
        Me.OPT_Tooltips_On.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Tooltips_Off
        '
        Me.OPT_Tooltips_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Tooltips_Off.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Tooltips_Off.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Tooltips_Off.Location = New System.Drawing.Point(450, 395)
        Me.OPT_Tooltips_Off.Name = "OPT_Tooltips_Off"
        Me.OPT_Tooltips_Off.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Tooltips_Off.TabIndex = 1628
        Me.OPT_Tooltips_Off.Text = "OFF"
        Me.OPT_Tooltips_Off.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_IconUI_On
        '
        Me.OPT_IconUI_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_IconUI_On.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_IconUI_On.ForeColor = System.Drawing.Color.Black
        Me.OPT_IconUI_On.Location = New System.Drawing.Point(630, 369)
        Me.OPT_IconUI_On.Name = "OPT_IconUI_On"
        Me.OPT_IconUI_On.Size = New System.Drawing.Size(100, 20)
        Me.OPT_IconUI_On.TabIndex = 1626
        Me.OPT_IconUI_On.Text = "ICON"
        Me.OPT_IconUI_On.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_IconUI_Off
        '
        Me.OPT_IconUI_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_IconUI_Off.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_IconUI_Off.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_IconUI_Off.Location = New System.Drawing.Point(450, 369)
        Me.OPT_IconUI_Off.Name = "OPT_IconUI_Off"
        Me.OPT_IconUI_Off.Size = New System.Drawing.Size(100, 20)
        Me.OPT_IconUI_Off.TabIndex = 1625
        Me.OPT_IconUI_Off.Text = "TEXT"
        Me.OPT_IconUI_Off.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Label_Reporter
        '
        Me.OPT_Label_Reporter.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Label_Reporter.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Label_Reporter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Label_Reporter.Location = New System.Drawing.Point(7, 655)
        Me.OPT_Label_Reporter.Name = "OPT_Label_Reporter"
        Me.OPT_Label_Reporter.Size = New System.Drawing.Size(744, 20)
        Me.OPT_Label_Reporter.TabIndex = 1655
        Me.OPT_Label_Reporter.Text = "EVENT REPORTER"
        Me.OPT_Label_Reporter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Label_MultiPanels
        '
        Me.OPT_Label_MultiPanels.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Label_MultiPanels.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Label_MultiPanels.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Label_MultiPanels.Location = New System.Drawing.Point(7, 629)
        Me.OPT_Label_MultiPanels.Name = "OPT_Label_MultiPanels"
        Me.OPT_Label_MultiPanels.Size = New System.Drawing.Size(744, 20)
        Me.OPT_Label_MultiPanels.TabIndex = 1651
        Me.OPT_Label_MultiPanels.Text = "ALLOW DISPLAY OF MULTIPLE PANELS SIMULTANEOUSLY"
        Me.OPT_Label_MultiPanels.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Label_Camera
        '
        Me.OPT_Label_Camera.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Label_Camera.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Label_Camera.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Label_Camera.Location = New System.Drawing.Point(7, 577)
        Me.OPT_Label_Camera.Name = "OPT_Label_Camera"
        Me.OPT_Label_Camera.Size = New System.Drawing.Size(744, 20)
        Me.OPT_Label_Camera.TabIndex = 1648
        Me.OPT_Label_Camera.Text = "SHOW CAMERA PANEL AFTER SCAN"
        Me.OPT_Label_Camera.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Label_Minimap
        '
        Me.OPT_Label_Minimap.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Label_Minimap.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Label_Minimap.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Label_Minimap.Location = New System.Drawing.Point(7, 551)
        Me.OPT_Label_Minimap.Name = "OPT_Label_Minimap"
        Me.OPT_Label_Minimap.Size = New System.Drawing.Size(744, 20)
        Me.OPT_Label_Minimap.TabIndex = 1645
        Me.OPT_Label_Minimap.Text = "MINIMAP PANEL ON PLANETS"
        Me.OPT_Label_Minimap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Label_Cargo
        '
        Me.OPT_Label_Cargo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Label_Cargo.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Label_Cargo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Label_Cargo.Location = New System.Drawing.Point(7, 525)
        Me.OPT_Label_Cargo.Name = "OPT_Label_Cargo"
        Me.OPT_Label_Cargo.Size = New System.Drawing.Size(744, 20)
        Me.OPT_Label_Cargo.TabIndex = 1642
        Me.OPT_Label_Cargo.Text = "CARGO PANEL"
        Me.OPT_Label_Cargo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Label_Waypoint
        '
        Me.OPT_Label_Waypoint.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Label_Waypoint.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Label_Waypoint.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Label_Waypoint.Location = New System.Drawing.Point(7, 499)
        Me.OPT_Label_Waypoint.Name = "OPT_Label_Waypoint"
        Me.OPT_Label_Waypoint.Size = New System.Drawing.Size(744, 20)
        Me.OPT_Label_Waypoint.TabIndex = 1639
        Me.OPT_Label_Waypoint.Text = "WAYPOINT PANEL"
        Me.OPT_Label_Waypoint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Label_Summary
        '
        Me.OPT_Label_Summary.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Label_Summary.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Label_Summary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Label_Summary.Location = New System.Drawing.Point(7, 473)
        Me.OPT_Label_Summary.Name = "OPT_Label_Summary"
        Me.OPT_Label_Summary.Size = New System.Drawing.Size(744, 20)
        Me.OPT_Label_Summary.TabIndex = 1636
        Me.OPT_Label_Summary.Text = "STAR SYSTEM SUMMARY PANEL"
        Me.OPT_Label_Summary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Label_Sound
        '
        Me.OPT_Label_Sound.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Label_Sound.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Label_Sound.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Label_Sound.Location = New System.Drawing.Point(7, 447)
        Me.OPT_Label_Sound.Name = "OPT_Label_Sound"
        Me.OPT_Label_Sound.Size = New System.Drawing.Size(744, 20)
        Me.OPT_Label_Sound.TabIndex = 1633
        Me.OPT_Label_Sound.Text = "INTERFACE SOUND EFFECTS"
        Me.OPT_Label_Sound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Label_Backup
        '
        Me.OPT_Label_Backup.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Label_Backup.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Label_Backup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Label_Backup.Location = New System.Drawing.Point(7, 421)
        Me.OPT_Label_Backup.Name = "OPT_Label_Backup"
        Me.OPT_Label_Backup.Size = New System.Drawing.Size(744, 20)
        Me.OPT_Label_Backup.TabIndex = 1630
        Me.OPT_Label_Backup.Text = "DAILY BACKUP OF DATABASES"
        Me.OPT_Label_Backup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Label_Tooltips
        '
        Me.OPT_Label_Tooltips.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Label_Tooltips.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Label_Tooltips.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Label_Tooltips.Location = New System.Drawing.Point(7, 395)
        Me.OPT_Label_Tooltips.Name = "OPT_Label_Tooltips"
        Me.OPT_Label_Tooltips.Size = New System.Drawing.Size(744, 20)
        Me.OPT_Label_Tooltips.TabIndex = 1627
        Me.OPT_Label_Tooltips.Text = "TOOLTIPS"
        Me.OPT_Label_Tooltips.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Label_IconUI
        '
        Me.OPT_Label_IconUI.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Label_IconUI.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Label_IconUI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Label_IconUI.Location = New System.Drawing.Point(7, 369)
        Me.OPT_Label_IconUI.Name = "OPT_Label_IconUI"
        Me.OPT_Label_IconUI.Size = New System.Drawing.Size(744, 20)
        Me.OPT_Label_IconUI.TabIndex = 1624
        Me.OPT_Label_IconUI.Text = "USER INTERFACE"
        Me.OPT_Label_IconUI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_Keyboard
        '
        Me.FRM_Keyboard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Keyboard.Controls.Add(Me.LB_SelectKeys)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr19)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr18)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr17)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr16)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr15)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr14)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr12)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr2)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr11)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr10)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr9)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr8)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr7)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr13)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr6)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr5)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr4)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr3)
        Me.FRM_Keyboard.Controls.Add(Me.KeyStr1)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct19)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct18)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct17)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct16)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct15)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct14)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct12)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct2)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct11)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct10)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct9)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct8)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct7)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct13)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct6)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct5)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct4)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct3)
        Me.FRM_Keyboard.Controls.Add(Me.KeyAct1)
        Me.FRM_Keyboard.Controls.Add(Me.CAT_Trade)
        Me.FRM_Keyboard.Controls.Add(Me.CAT_Personal)
        Me.FRM_Keyboard.Controls.Add(Me.CAT_Navigation)
        Me.FRM_Keyboard.Controls.Add(Me.CAT_Databases)
        Me.FRM_Keyboard.Controls.Add(Me.CAT_Camera)
        Me.FRM_Keyboard.Controls.Add(Me.Label27)
        Me.FRM_Keyboard.Controls.Add(Me.Label30)
        Me.FRM_Keyboard.Controls.Add(Me.Label123)
        Me.FRM_Keyboard.Controls.Add(Me.Label124)
        Me.FRM_Keyboard.Controls.Add(Me.Label129)
        Me.FRM_Keyboard.Controls.Add(Me.Label136)
        Me.FRM_Keyboard.Controls.Add(Me.CAT_Interface)
        Me.FRM_Keyboard.Location = New System.Drawing.Point(231, 34)
        Me.FRM_Keyboard.Name = "FRM_Keyboard"
        Me.FRM_Keyboard.Size = New System.Drawing.Size(778, 711)
        Me.FRM_Keyboard.TabIndex = 1581
        '
        'LB_SelectKeys
        '
        Me.LB_SelectKeys.BackColor = System.Drawing.Color.Black
        Me.LB_SelectKeys.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_SelectKeys.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_SelectKeys.ForeColor = System.Drawing.Color.White
        Me.LB_SelectKeys.FormattingEnabled = True
        Me.LB_SelectKeys.ItemHeight = 26
        Me.LB_SelectKeys.Location = New System.Drawing.Point(22, 311)
        Me.LB_SelectKeys.Name = "LB_SelectKeys"
        Me.LB_SelectKeys.Size = New System.Drawing.Size(209, 2)
        Me.LB_SelectKeys.TabIndex = 1605
        '
        'KeyStr19
        '
        Me.KeyStr19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr19.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr19.Location = New System.Drawing.Point(586, 531)
        Me.KeyStr19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr19.Name = "KeyStr19"
        Me.KeyStr19.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr19.TabIndex = 1606
        Me.KeyStr19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr18
        '
        Me.KeyStr18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr18.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr18.Location = New System.Drawing.Point(586, 506)
        Me.KeyStr18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr18.Name = "KeyStr18"
        Me.KeyStr18.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr18.TabIndex = 1577
        Me.KeyStr18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr17
        '
        Me.KeyStr17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr17.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr17.Location = New System.Drawing.Point(586, 481)
        Me.KeyStr17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr17.Name = "KeyStr17"
        Me.KeyStr17.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr17.TabIndex = 1572
        Me.KeyStr17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr16
        '
        Me.KeyStr16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr16.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr16.Location = New System.Drawing.Point(586, 456)
        Me.KeyStr16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr16.Name = "KeyStr16"
        Me.KeyStr16.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr16.TabIndex = 1567
        Me.KeyStr16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr15
        '
        Me.KeyStr15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr15.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr15.Location = New System.Drawing.Point(586, 431)
        Me.KeyStr15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr15.Name = "KeyStr15"
        Me.KeyStr15.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr15.TabIndex = 1548
        Me.KeyStr15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr14
        '
        Me.KeyStr14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr14.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr14.Location = New System.Drawing.Point(586, 406)
        Me.KeyStr14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr14.Name = "KeyStr14"
        Me.KeyStr14.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr14.TabIndex = 1543
        Me.KeyStr14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr12
        '
        Me.KeyStr12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr12.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr12.Location = New System.Drawing.Point(586, 356)
        Me.KeyStr12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr12.Name = "KeyStr12"
        Me.KeyStr12.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr12.TabIndex = 1538
        Me.KeyStr12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr2
        '
        Me.KeyStr2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr2.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr2.Location = New System.Drawing.Point(586, 106)
        Me.KeyStr2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr2.Name = "KeyStr2"
        Me.KeyStr2.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr2.TabIndex = 1535
        Me.KeyStr2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr11
        '
        Me.KeyStr11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr11.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr11.Location = New System.Drawing.Point(586, 331)
        Me.KeyStr11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr11.Name = "KeyStr11"
        Me.KeyStr11.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr11.TabIndex = 1528
        Me.KeyStr11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr10
        '
        Me.KeyStr10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr10.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr10.Location = New System.Drawing.Point(586, 306)
        Me.KeyStr10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr10.Name = "KeyStr10"
        Me.KeyStr10.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr10.TabIndex = 1524
        Me.KeyStr10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr9
        '
        Me.KeyStr9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr9.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr9.Location = New System.Drawing.Point(586, 281)
        Me.KeyStr9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr9.Name = "KeyStr9"
        Me.KeyStr9.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr9.TabIndex = 1523
        Me.KeyStr9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr8
        '
        Me.KeyStr8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr8.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr8.Location = New System.Drawing.Point(586, 256)
        Me.KeyStr8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr8.Name = "KeyStr8"
        Me.KeyStr8.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr8.TabIndex = 1513
        Me.KeyStr8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr7
        '
        Me.KeyStr7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr7.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr7.Location = New System.Drawing.Point(586, 231)
        Me.KeyStr7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr7.Name = "KeyStr7"
        Me.KeyStr7.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr7.TabIndex = 1512
        Me.KeyStr7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr13
        '
        Me.KeyStr13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr13.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr13.Location = New System.Drawing.Point(586, 381)
        Me.KeyStr13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr13.Name = "KeyStr13"
        Me.KeyStr13.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr13.TabIndex = 1505
        Me.KeyStr13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr6
        '
        Me.KeyStr6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr6.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr6.Location = New System.Drawing.Point(586, 206)
        Me.KeyStr6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr6.Name = "KeyStr6"
        Me.KeyStr6.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr6.TabIndex = 1504
        Me.KeyStr6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr5
        '
        Me.KeyStr5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr5.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr5.Location = New System.Drawing.Point(586, 181)
        Me.KeyStr5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr5.Name = "KeyStr5"
        Me.KeyStr5.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr5.TabIndex = 1493
        Me.KeyStr5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr4
        '
        Me.KeyStr4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr4.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr4.Location = New System.Drawing.Point(586, 156)
        Me.KeyStr4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr4.Name = "KeyStr4"
        Me.KeyStr4.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr4.TabIndex = 1492
        Me.KeyStr4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr3
        '
        Me.KeyStr3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr3.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr3.Location = New System.Drawing.Point(586, 131)
        Me.KeyStr3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr3.Name = "KeyStr3"
        Me.KeyStr3.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr3.TabIndex = 1485
        Me.KeyStr3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr1
        '
        Me.KeyStr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr1.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr1.Location = New System.Drawing.Point(586, 81)
        Me.KeyStr1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr1.Name = "KeyStr1"
        Me.KeyStr1.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr1.TabIndex = 1482
        Me.KeyStr1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyAct19
        '
        Me.KeyAct19.BackColor = System.Drawing.Color.Black
        Me.KeyAct19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct19.ForeColor = System.Drawing.Color.White
        Me.KeyAct19.Location = New System.Drawing.Point(247, 531)
        Me.KeyAct19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct19.Name = "KeyAct19"
        Me.KeyAct19.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct19.TabIndex = 1607
        Me.KeyAct19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct18
        '
        Me.KeyAct18.BackColor = System.Drawing.Color.Black
        Me.KeyAct18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct18.ForeColor = System.Drawing.Color.White
        Me.KeyAct18.Location = New System.Drawing.Point(247, 506)
        Me.KeyAct18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct18.Name = "KeyAct18"
        Me.KeyAct18.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct18.TabIndex = 1604
        Me.KeyAct18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct17
        '
        Me.KeyAct17.BackColor = System.Drawing.Color.Black
        Me.KeyAct17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct17.ForeColor = System.Drawing.Color.White
        Me.KeyAct17.Location = New System.Drawing.Point(247, 481)
        Me.KeyAct17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct17.Name = "KeyAct17"
        Me.KeyAct17.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct17.TabIndex = 1603
        Me.KeyAct17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct16
        '
        Me.KeyAct16.BackColor = System.Drawing.Color.Black
        Me.KeyAct16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct16.ForeColor = System.Drawing.Color.White
        Me.KeyAct16.Location = New System.Drawing.Point(247, 456)
        Me.KeyAct16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct16.Name = "KeyAct16"
        Me.KeyAct16.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct16.TabIndex = 1602
        Me.KeyAct16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct15
        '
        Me.KeyAct15.BackColor = System.Drawing.Color.Black
        Me.KeyAct15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct15.ForeColor = System.Drawing.Color.White
        Me.KeyAct15.Location = New System.Drawing.Point(247, 431)
        Me.KeyAct15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct15.Name = "KeyAct15"
        Me.KeyAct15.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct15.TabIndex = 1601
        Me.KeyAct15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct14
        '
        Me.KeyAct14.BackColor = System.Drawing.Color.Black
        Me.KeyAct14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct14.ForeColor = System.Drawing.Color.White
        Me.KeyAct14.Location = New System.Drawing.Point(247, 406)
        Me.KeyAct14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct14.Name = "KeyAct14"
        Me.KeyAct14.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct14.TabIndex = 1600
        Me.KeyAct14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct12
        '
        Me.KeyAct12.BackColor = System.Drawing.Color.Black
        Me.KeyAct12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct12.ForeColor = System.Drawing.Color.White
        Me.KeyAct12.Location = New System.Drawing.Point(247, 356)
        Me.KeyAct12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct12.Name = "KeyAct12"
        Me.KeyAct12.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct12.TabIndex = 1599
        Me.KeyAct12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct2
        '
        Me.KeyAct2.BackColor = System.Drawing.Color.Black
        Me.KeyAct2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct2.ForeColor = System.Drawing.Color.White
        Me.KeyAct2.Location = New System.Drawing.Point(247, 106)
        Me.KeyAct2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct2.Name = "KeyAct2"
        Me.KeyAct2.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct2.TabIndex = 1598
        Me.KeyAct2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct11
        '
        Me.KeyAct11.BackColor = System.Drawing.Color.Black
        Me.KeyAct11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct11.ForeColor = System.Drawing.Color.White
        Me.KeyAct11.Location = New System.Drawing.Point(247, 331)
        Me.KeyAct11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct11.Name = "KeyAct11"
        Me.KeyAct11.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct11.TabIndex = 1597
        Me.KeyAct11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct10
        '
        Me.KeyAct10.BackColor = System.Drawing.Color.Black
        Me.KeyAct10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct10.ForeColor = System.Drawing.Color.White
        Me.KeyAct10.Location = New System.Drawing.Point(247, 306)
        Me.KeyAct10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct10.Name = "KeyAct10"
        Me.KeyAct10.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct10.TabIndex = 1596
        Me.KeyAct10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct9
        '
        Me.KeyAct9.BackColor = System.Drawing.Color.Black
        Me.KeyAct9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct9.ForeColor = System.Drawing.Color.White
        Me.KeyAct9.Location = New System.Drawing.Point(247, 281)
        Me.KeyAct9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct9.Name = "KeyAct9"
        Me.KeyAct9.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct9.TabIndex = 1595
        Me.KeyAct9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct8
        '
        Me.KeyAct8.BackColor = System.Drawing.Color.Black
        Me.KeyAct8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct8.ForeColor = System.Drawing.Color.White
        Me.KeyAct8.Location = New System.Drawing.Point(247, 256)
        Me.KeyAct8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct8.Name = "KeyAct8"
        Me.KeyAct8.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct8.TabIndex = 1594
        Me.KeyAct8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct7
        '
        Me.KeyAct7.BackColor = System.Drawing.Color.Black
        Me.KeyAct7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct7.ForeColor = System.Drawing.Color.White
        Me.KeyAct7.Location = New System.Drawing.Point(247, 231)
        Me.KeyAct7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct7.Name = "KeyAct7"
        Me.KeyAct7.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct7.TabIndex = 1593
        Me.KeyAct7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct13
        '
        Me.KeyAct13.BackColor = System.Drawing.Color.Black
        Me.KeyAct13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct13.ForeColor = System.Drawing.Color.White
        Me.KeyAct13.Location = New System.Drawing.Point(247, 381)
        Me.KeyAct13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct13.Name = "KeyAct13"
        Me.KeyAct13.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct13.TabIndex = 1592
        Me.KeyAct13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct6
        '
        Me.KeyAct6.BackColor = System.Drawing.Color.Black
        Me.KeyAct6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct6.ForeColor = System.Drawing.Color.White
        Me.KeyAct6.Location = New System.Drawing.Point(247, 206)
        Me.KeyAct6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct6.Name = "KeyAct6"
        Me.KeyAct6.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct6.TabIndex = 1591
        Me.KeyAct6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct5
        '
        Me.KeyAct5.BackColor = System.Drawing.Color.Black
        Me.KeyAct5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct5.ForeColor = System.Drawing.Color.White
        Me.KeyAct5.Location = New System.Drawing.Point(247, 181)
        Me.KeyAct5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct5.Name = "KeyAct5"
        Me.KeyAct5.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct5.TabIndex = 1590
        Me.KeyAct5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct4
        '
        Me.KeyAct4.BackColor = System.Drawing.Color.Black
        Me.KeyAct4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct4.ForeColor = System.Drawing.Color.White
        Me.KeyAct4.Location = New System.Drawing.Point(247, 156)
        Me.KeyAct4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct4.Name = "KeyAct4"
        Me.KeyAct4.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct4.TabIndex = 1589
        Me.KeyAct4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct3
        '
        Me.KeyAct3.BackColor = System.Drawing.Color.Black
        Me.KeyAct3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct3.ForeColor = System.Drawing.Color.White
        Me.KeyAct3.Location = New System.Drawing.Point(247, 131)
        Me.KeyAct3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct3.Name = "KeyAct3"
        Me.KeyAct3.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct3.TabIndex = 1588
        Me.KeyAct3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct1
        '
        Me.KeyAct1.BackColor = System.Drawing.Color.Black
        Me.KeyAct1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct1.ForeColor = System.Drawing.Color.White
        Me.KeyAct1.Location = New System.Drawing.Point(247, 81)
        Me.KeyAct1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct1.Name = "KeyAct1"
        Me.KeyAct1.Size = New System.Drawing.Size(523, 20)
        Me.KeyAct1.TabIndex = 1587
        Me.KeyAct1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAT_Trade
        '
        Me.CAT_Trade.BackColor = System.Drawing.Color.Black
        Me.CAT_Trade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAT_Trade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAT_Trade.ForeColor = System.Drawing.Color.White
        Me.CAT_Trade.Location = New System.Drawing.Point(19, 271)
        Me.CAT_Trade.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CAT_Trade.Name = "CAT_Trade"
        Me.CAT_Trade.Size = New System.Drawing.Size(190, 30)
        Me.CAT_Trade.TabIndex = 1584
        Me.CAT_Trade.Text = "TRADE"
        Me.CAT_Trade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAT_Personal
        '
        Me.CAT_Personal.BackColor = System.Drawing.Color.Black
        Me.CAT_Personal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAT_Personal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAT_Personal.ForeColor = System.Drawing.Color.White
        Me.CAT_Personal.Location = New System.Drawing.Point(19, 233)
        Me.CAT_Personal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CAT_Personal.Name = "CAT_Personal"
        Me.CAT_Personal.Size = New System.Drawing.Size(190, 30)
        Me.CAT_Personal.TabIndex = 1582
        Me.CAT_Personal.Text = "PERSONAL"
        Me.CAT_Personal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAT_Navigation
        '
        Me.CAT_Navigation.BackColor = System.Drawing.Color.Black
        Me.CAT_Navigation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAT_Navigation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAT_Navigation.ForeColor = System.Drawing.Color.White
        Me.CAT_Navigation.Location = New System.Drawing.Point(19, 195)
        Me.CAT_Navigation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CAT_Navigation.Name = "CAT_Navigation"
        Me.CAT_Navigation.Size = New System.Drawing.Size(190, 30)
        Me.CAT_Navigation.TabIndex = 1581
        Me.CAT_Navigation.Text = "NAVIGATION"
        Me.CAT_Navigation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAT_Databases
        '
        Me.CAT_Databases.BackColor = System.Drawing.Color.Black
        Me.CAT_Databases.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAT_Databases.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAT_Databases.ForeColor = System.Drawing.Color.White
        Me.CAT_Databases.Location = New System.Drawing.Point(19, 157)
        Me.CAT_Databases.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CAT_Databases.Name = "CAT_Databases"
        Me.CAT_Databases.Size = New System.Drawing.Size(190, 30)
        Me.CAT_Databases.TabIndex = 1579
        Me.CAT_Databases.Text = "DATABASES"
        Me.CAT_Databases.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAT_Camera
        '
        Me.CAT_Camera.BackColor = System.Drawing.Color.Black
        Me.CAT_Camera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAT_Camera.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAT_Camera.ForeColor = System.Drawing.Color.White
        Me.CAT_Camera.Location = New System.Drawing.Point(19, 119)
        Me.CAT_Camera.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CAT_Camera.Name = "CAT_Camera"
        Me.CAT_Camera.Size = New System.Drawing.Size(190, 30)
        Me.CAT_Camera.TabIndex = 1578
        Me.CAT_Camera.Text = "CAMERA"
        Me.CAT_Camera.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(7, 38)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(764, 2)
        Me.Label27.TabIndex = 1559
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Black
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(7, 14)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(764, 20)
        Me.Label30.TabIndex = 1560
        Me.Label30.Text = "KEYBOARD SHORTCUTS"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.Black
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.White
        Me.Label123.Location = New System.Drawing.Point(585, 51)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(185, 20)
        Me.Label123.TabIndex = 1481
        Me.Label123.Text = "KEYS"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label124.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(7, 71)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(764, 2)
        Me.Label124.TabIndex = 1472
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.Black
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.White
        Me.Label129.Location = New System.Drawing.Point(247, 51)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(308, 20)
        Me.Label129.TabIndex = 1477
        Me.Label129.Text = "ACTION"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label136
        '
        Me.Label136.AutoEllipsis = True
        Me.Label136.BackColor = System.Drawing.Color.Black
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.White
        Me.Label136.Location = New System.Drawing.Point(19, 51)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(190, 20)
        Me.Label136.TabIndex = 1473
        Me.Label136.Text = "CATEGORY"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAT_Interface
        '
        Me.CAT_Interface.BackColor = System.Drawing.Color.Black
        Me.CAT_Interface.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAT_Interface.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAT_Interface.ForeColor = System.Drawing.Color.White
        Me.CAT_Interface.Location = New System.Drawing.Point(19, 81)
        Me.CAT_Interface.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CAT_Interface.Name = "CAT_Interface"
        Me.CAT_Interface.Size = New System.Drawing.Size(190, 30)
        Me.CAT_Interface.TabIndex = 1467
        Me.CAT_Interface.Text = "INTERFACE"
        Me.CAT_Interface.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Keyboard
        '
        Me.BTN_Keyboard.BackColor = System.Drawing.Color.Black
        Me.BTN_Keyboard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Keyboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Keyboard.ForeColor = System.Drawing.Color.White
        Me.BTN_Keyboard.Location = New System.Drawing.Point(15, 367)
        Me.BTN_Keyboard.Name = "BTN_Keyboard"
        Me.BTN_Keyboard.Size = New System.Drawing.Size(200, 40)
    End Sub

End Class
