Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EELevel1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEBlueprint1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEEngineer1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEName1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_PIC_Type1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Health1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Active1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Priority1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Storage1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mag1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Name1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Type1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Back1)
        Me.Panel_ShipSummary.Controls.Add(Me.Value_ShipNameID)
        Me.Panel_ShipSummary.Controls.Add(Me.TXT_ShipNameID)
        Me.Panel_ShipSummary.Controls.Add(Me.Label161)
        Me.Panel_ShipSummary.Controls.Add(Me.Label175)
        Me.Panel_ShipSummary.Controls.Add(Me.Value_ShipTypeName)
        Me.Panel_ShipSummary.Controls.Add(Me.TXT_ShipTypeName)
        Me.Panel_ShipSummary.Controls.Add(Me.Label33)
        Me.Panel_ShipSummary.Controls.Add(Me.Value_ShipValues)
        Me.Panel_ShipSummary.Controls.Add(Me.TXT_ShipValues)
        Me.Panel_ShipSummary.Controls.Add(Me.Label61)
        Me.Panel_ShipSummary.Controls.Add(Me.Value_ShipRanges)
        Me.Panel_ShipSummary.Controls.Add(Me.TXT_ShipRanges)
        Me.Panel_ShipSummary.Controls.Add(Me.Label94)
        Me.Panel_ShipSummary.Controls.Add(Me.Value_ShipFuel)
        Me.Panel_ShipSummary.Controls.Add(Me.TXT_ShipFuel)
        Me.Panel_ShipSummary.Controls.Add(Me.Value_ShipMass)
        Me.Panel_ShipSummary.Controls.Add(Me.TXT_ShipMass)
        Me.Panel_ShipSummary.Controls.Add(Me.Label142)
        Me.Panel_ShipSummary.Controls.Add(Me.Label148)
        Me.Panel_ShipSummary.Controls.Add(Me.Value_ShipCargo)
        Me.Panel_ShipSummary.Controls.Add(Me.Label155)
        Me.Panel_ShipSummary.Controls.Add(Me.ShipPic)
        Me.Panel_ShipSummary.Controls.Add(Me.TXT_ShipCargo)
        Me.Panel_ShipSummary.Controls.Add(Me.Value_ShipPad)
        Me.Panel_ShipSummary.Controls.Add(Me.TXT_ShipPad)
        Me.Panel_ShipSummary.ForeColor = System.Drawing.Color.White
        Me.Panel_ShipSummary.Location = New System.Drawing.Point(398, 265)
        Me.Panel_ShipSummary.Name = "Panel_ShipSummary"
        Me.Panel_ShipSummary.Size = New System.Drawing.Size(1232, 618)
        Me.Panel_ShipSummary.TabIndex = 2173
        Me.Panel_ShipSummary.Visible = False
        '
        'BTN_AllModules
        '
        Me.BTN_AllModules.AutoEllipsis = True
        Me.BTN_AllModules.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_AllModules.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AllModules.ForeColor = System.Drawing.Color.Black
        Me.BTN_AllModules.Location = New System.Drawing.Point(11, 313)
        Me.BTN_AllModules.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_AllModules.Name = "BTN_AllModules"
        Me.BTN_AllModules.Size = New System.Drawing.Size(242, 28)
        Me.BTN_AllModules.TabIndex = 2402
        Me.BTN_AllModules.Text = "ALL MODULES"
        Me.BTN_AllModules.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_PIC_Aim4
        '
        Me.MD_PIC_Aim4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_PIC_Aim4.Location = New System.Drawing.Point(478, 577)
        Me.MD_PIC_Aim4.Name = "MD_PIC_Aim4"
        Me.MD_PIC_Aim4.Size = New System.Drawing.Size(40, 30)
        Me.MD_PIC_Aim4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_PIC_Aim4.TabIndex = 2401
        Me.MD_PIC_Aim4.TabStop = False
        '
        'MD_PIC_Aim3
        '
        Me.MD_PIC_Aim3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_PIC_Aim3.Location = New System.Drawing.Point(478, 511)
        Me.MD_PIC_Aim3.Name = "MD_PIC_Aim3"
        Me.MD_PIC_Aim3.Size = New System.Drawing.Size(40, 30)
        Me.MD_PIC_Aim3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_PIC_Aim3.TabIndex = 2400
        Me.MD_PIC_Aim3.TabStop = False
        '
        'MD_PIC_Aim2
        '
        Me.MD_PIC_Aim2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_PIC_Aim2.Location = New System.Drawing.Point(478, 445)
        Me.MD_PIC_Aim2.Name = "MD_PIC_Aim2"
        Me.MD_PIC_Aim2.Size = New System.Drawing.Size(40, 30)
        Me.MD_PIC_Aim2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_PIC_Aim2.TabIndex = 2399
        Me.MD_PIC_Aim2.TabStop = False
        '
        'MD_PIC_Aim1
        '
        Me.MD_PIC_Aim1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_PIC_Aim1.Location = New System.Drawing.Point(478, 379)
        Me.MD_PIC_Aim1.Name = "MD_PIC_Aim1"
        Me.MD_PIC_Aim1.Size = New System.Drawing.Size(40, 30)
        Me.MD_PIC_Aim1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_PIC_Aim1.TabIndex = 2398
        Me.MD_PIC_Aim1.TabStop = False
        '
        'BTN_UtilityMounts
        '
        Me.BTN_UtilityMounts.AutoEllipsis = True
        Me.BTN_UtilityMounts.BackColor = System.Drawing.Color.Black
        Me.BTN_UtilityMounts.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_UtilityMounts.ForeColor = System.Drawing.Color.White
        Me.BTN_UtilityMounts.Location = New System.Drawing.Point(982, 313)
        Me.BTN_UtilityMounts.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_UtilityMounts.Name = "BTN_UtilityMounts"
        Me.BTN_UtilityMounts.Size = New System.Drawing.Size(240, 28)
        Me.BTN_UtilityMounts.TabIndex = 2397
        Me.BTN_UtilityMounts.Text = "UTILITY MOUNTS"
        Me.BTN_UtilityMounts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Mod8Value4
        '
        Me.MD_Mod8Value4.AutoEllipsis = True
        Me.MD_Mod8Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod8Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod8Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod8Value4.Location = New System.Drawing.Point(1017, 592)
        Me.MD_Mod8Value4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod8Value4.Name = "MD_Mod8Value4"
        Me.MD_Mod8Value4.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod8Value4.TabIndex = 2367
        Me.MD_Mod8Value4.Text = "+100 %"
        Me.MD_Mod8Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_Hardpoints
        '
        Me.BTN_Hardpoints.AutoEllipsis = True
        Me.BTN_Hardpoints.BackColor = System.Drawing.Color.Black
        Me.BTN_Hardpoints.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hardpoints.ForeColor = System.Drawing.Color.White
        Me.BTN_Hardpoints.Location = New System.Drawing.Point(739, 313)
        Me.BTN_Hardpoints.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Hardpoints.Name = "BTN_Hardpoints"
        Me.BTN_Hardpoints.Size = New System.Drawing.Size(240, 28)
        Me.BTN_Hardpoints.TabIndex = 2396
        Me.BTN_Hardpoints.Text = "HARDPOINTS"
        Me.BTN_Hardpoints.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Mod8Name4
        '
        Me.MD_Mod8Name4.AutoEllipsis = True
        Me.MD_Mod8Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod8Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod8Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod8Name4.Location = New System.Drawing.Point(1067, 592)
        Me.MD_Mod8Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod8Name4.Name = "MD_Mod8Name4"
        Me.MD_Mod8Name4.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod8Name4.TabIndex = 2366
        Me.MD_Mod8Name4.Text = "DamagePerSecond"
        Me.MD_Mod8Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_OptionalInternal
        '
        Me.BTN_OptionalInternal.AutoEllipsis = True
        Me.BTN_OptionalInternal.BackColor = System.Drawing.Color.Black
        Me.BTN_OptionalInternal.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_OptionalInternal.ForeColor = System.Drawing.Color.White
        Me.BTN_OptionalInternal.Location = New System.Drawing.Point(497, 313)
        Me.BTN_OptionalInternal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_OptionalInternal.Name = "BTN_OptionalInternal"
        Me.BTN_OptionalInternal.Size = New System.Drawing.Size(240, 28)
        Me.BTN_OptionalInternal.TabIndex = 2395
        Me.BTN_OptionalInternal.Text = "OPTIONAL INTERNAL"
        Me.BTN_OptionalInternal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Mod4Value4
        '
        Me.MD_Mod4Value4.AutoEllipsis = True
        Me.MD_Mod4Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod4Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod4Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod4Value4.Location = New System.Drawing.Point(833, 592)
        Me.MD_Mod4Value4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod4Value4.Name = "MD_Mod4Value4"
        Me.MD_Mod4Value4.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod4Value4.TabIndex = 2365
        Me.MD_Mod4Value4.Text = "+100 %"
        Me.MD_Mod4Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_CoreInternal
        '
        Me.BTN_CoreInternal.AutoEllipsis = True
        Me.BTN_CoreInternal.BackColor = System.Drawing.Color.Black
        Me.BTN_CoreInternal.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CoreInternal.ForeColor = System.Drawing.Color.White
        Me.BTN_CoreInternal.Location = New System.Drawing.Point(255, 313)
        Me.BTN_CoreInternal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_CoreInternal.Name = "BTN_CoreInternal"
        Me.BTN_CoreInternal.Size = New System.Drawing.Size(240, 28)
        Me.BTN_CoreInternal.TabIndex = 2393
        Me.BTN_CoreInternal.Text = "CORE INTERNAL"
        Me.BTN_CoreInternal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label343
        '
        Me.Label343.AutoEllipsis = True
        Me.Label343.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label343.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label343.ForeColor = System.Drawing.Color.Black
        Me.Label343.Location = New System.Drawing.Point(11, 341)
        Me.Label343.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(1211, 2)
        Me.Label343.TabIndex = 2394
        Me.Label343.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Mod4Name4
        '
        Me.MD_Mod4Name4.AutoEllipsis = True
        Me.MD_Mod4Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod4Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod4Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod4Name4.Location = New System.Drawing.Point(883, 592)
        Me.MD_Mod4Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod4Name4.Name = "MD_Mod4Name4"
        Me.MD_Mod4Name4.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod4Name4.TabIndex = 2364
        Me.MD_Mod4Name4.Text = "DamagePerSecond"
        Me.MD_Mod4Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod7Value4
        '
        Me.MD_Mod7Value4.AutoEllipsis = True
        Me.MD_Mod7Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod7Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod7Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod7Value4.Location = New System.Drawing.Point(1017, 577)
        Me.MD_Mod7Value4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod7Value4.Name = "MD_Mod7Value4"
        Me.MD_Mod7Value4.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod7Value4.TabIndex = 2363
        Me.MD_Mod7Value4.Text = "+100 %"
        Me.MD_Mod7Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod7Name4
        '
        Me.MD_Mod7Name4.AutoEllipsis = True
        Me.MD_Mod7Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod7Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod7Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod7Name4.Location = New System.Drawing.Point(1067, 577)
        Me.MD_Mod7Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod7Name4.Name = "MD_Mod7Name4"
        Me.MD_Mod7Name4.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod7Name4.TabIndex = 2362
        Me.MD_Mod7Name4.Text = "DamagePerSecond"
        Me.MD_Mod7Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod3Value4
        '
        Me.MD_Mod3Value4.AutoEllipsis = True
        Me.MD_Mod3Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod3Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod3Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod3Value4.Location = New System.Drawing.Point(833, 577)
        Me.MD_Mod3Value4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod3Value4.Name = "MD_Mod3Value4"
        Me.MD_Mod3Value4.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod3Value4.TabIndex = 2361
        Me.MD_Mod3Value4.Text = "+100 %"
        Me.MD_Mod3Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod3Name4
        '
        Me.MD_Mod3Name4.AutoEllipsis = True
        Me.MD_Mod3Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod3Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod3Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod3Name4.Location = New System.Drawing.Point(883, 577)
        Me.MD_Mod3Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod3Name4.Name = "MD_Mod3Name4"
        Me.MD_Mod3Name4.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod3Name4.TabIndex = 2360
        Me.MD_Mod3Name4.Text = "DamagePerSecond"
        Me.MD_Mod3Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod6Value4
        '
        Me.MD_Mod6Value4.AutoEllipsis = True
        Me.MD_Mod6Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod6Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod6Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod6Value4.Location = New System.Drawing.Point(1017, 562)
        Me.MD_Mod6Value4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod6Value4.Name = "MD_Mod6Value4"
        Me.MD_Mod6Value4.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod6Value4.TabIndex = 2359
        Me.MD_Mod6Value4.Text = "+100 %"
        Me.MD_Mod6Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod6Name4
        '
        Me.MD_Mod6Name4.AutoEllipsis = True
        Me.MD_Mod6Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod6Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod6Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod6Name4.Location = New System.Drawing.Point(1067, 562)
        Me.MD_Mod6Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod6Name4.Name = "MD_Mod6Name4"
        Me.MD_Mod6Name4.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod6Name4.TabIndex = 2358
        Me.MD_Mod6Name4.Text = "DamagePerSecond"
        Me.MD_Mod6Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod2Value4
        '
        Me.MD_Mod2Value4.AutoEllipsis = True
        Me.MD_Mod2Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod2Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod2Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod2Value4.Location = New System.Drawing.Point(833, 562)
        Me.MD_Mod2Value4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod2Value4.Name = "MD_Mod2Value4"
        Me.MD_Mod2Value4.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod2Value4.TabIndex = 2357
        Me.MD_Mod2Value4.Text = "+100 %"
        Me.MD_Mod2Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod2Name4
        '
        Me.MD_Mod2Name4.AutoEllipsis = True
        Me.MD_Mod2Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod2Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod2Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod2Name4.Location = New System.Drawing.Point(883, 562)
        Me.MD_Mod2Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod2Name4.Name = "MD_Mod2Name4"
        Me.MD_Mod2Name4.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod2Name4.TabIndex = 2356
        Me.MD_Mod2Name4.Text = "DamagePerSecond"
        Me.MD_Mod2Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod5Value4
        '
        Me.MD_Mod5Value4.AutoEllipsis = True
        Me.MD_Mod5Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod5Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod5Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod5Value4.Location = New System.Drawing.Point(1017, 547)
        Me.MD_Mod5Value4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod5Value4.Name = "MD_Mod5Value4"
        Me.MD_Mod5Value4.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod5Value4.TabIndex = 2355
        Me.MD_Mod5Value4.Text = "+100 %"
        Me.MD_Mod5Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod5Name4
        '
        Me.MD_Mod5Name4.AutoEllipsis = True
        Me.MD_Mod5Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod5Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod5Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod5Name4.Location = New System.Drawing.Point(1067, 547)
        Me.MD_Mod5Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod5Name4.Name = "MD_Mod5Name4"
        Me.MD_Mod5Name4.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod5Name4.TabIndex = 2354
        Me.MD_Mod5Name4.Text = "DamagePerSecond"
        Me.MD_Mod5Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod1Value4
        '
        Me.MD_Mod1Value4.AutoEllipsis = True
        Me.MD_Mod1Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod1Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod1Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod1Value4.Location = New System.Drawing.Point(833, 547)
        Me.MD_Mod1Value4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod1Value4.Name = "MD_Mod1Value4"
        Me.MD_Mod1Value4.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod1Value4.TabIndex = 2353
        Me.MD_Mod1Value4.Text = "+100 %"
        Me.MD_Mod1Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod1Name4
        '
        Me.MD_Mod1Name4.AutoEllipsis = True
        Me.MD_Mod1Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod1Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod1Name4.ForeColor = System.Drawing.Color.Aquamarine
        Me.MD_Mod1Name4.Location = New System.Drawing.Point(883, 547)
        Me.MD_Mod1Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod1Name4.Name = "MD_Mod1Name4"
        Me.MD_Mod1Name4.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod1Name4.TabIndex = 2352
        Me.MD_Mod1Name4.Text = "DamagePerSecond"
        Me.MD_Mod1Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_EEQuality4
        '
        Me.MD_EEQuality4.AutoEllipsis = True
        Me.MD_EEQuality4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_EEQuality4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEQuality4.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EEQuality4.Location = New System.Drawing.Point(708, 567)
        Me.MD_EEQuality4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEQuality4.Name = "MD_EEQuality4"
        Me.MD_EEQuality4.Size = New System.Drawing.Size(117, 20)
        Me.MD_EEQuality4.TabIndex = 2351
        Me.MD_EEQuality4.Text = "QUALITY: 100%"
        Me.MD_EEQuality4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_EELevel4
        '
        Me.MD_EELevel4.AutoEllipsis = True
        Me.MD_EELevel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_EELevel4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EELevel4.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EELevel4.Location = New System.Drawing.Point(748, 587)
        Me.MD_EELevel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EELevel4.Name = "MD_EELevel4"
        Me.MD_EELevel4.Size = New System.Drawing.Size(77, 20)
        Me.MD_EELevel4.TabIndex = 2350
        Me.MD_EELevel4.Text = "LEVEL: 5"
        Me.MD_EELevel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_EEBlueprint4
        '
        Me.MD_EEBlueprint4.AutoEllipsis = True
        Me.MD_EEBlueprint4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_EEBlueprint4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEBlueprint4.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EEBlueprint4.Location = New System.Drawing.Point(525, 587)
        Me.MD_EEBlueprint4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEBlueprint4.Name = "MD_EEBlueprint4"
        Me.MD_EEBlueprint4.Size = New System.Drawing.Size(226, 20)
        Me.MD_EEBlueprint4.TabIndex = 2349
        Me.MD_EEBlueprint4.Text = "BLUEPRINT NAME"
        Me.MD_EEBlueprint4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_EEEngineer4
        '
        Me.MD_EEEngineer4.AutoEllipsis = True
        Me.MD_EEEngineer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_EEEngineer4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEEngineer4.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EEEngineer4.Location = New System.Drawing.Point(525, 567)
        Me.MD_EEEngineer4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEEngineer4.Name = "MD_EEEngineer4"
        Me.MD_EEEngineer4.Size = New System.Drawing.Size(183, 20)
        Me.MD_EEEngineer4.TabIndex = 2348
        Me.MD_EEEngineer4.Text = "ENGINEER NAME"
        Me.MD_EEEngineer4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_EEName4
        '
        Me.MD_EEName4.AutoEllipsis = True
        Me.MD_EEName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_EEName4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEName4.ForeColor = System.Drawing.Color.White
        Me.MD_EEName4.Location = New System.Drawing.Point(525, 547)
        Me.MD_EEName4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEName4.Name = "MD_EEName4"
        Me.MD_EEName4.Size = New System.Drawing.Size(300, 20)
        Me.MD_EEName4.TabIndex = 2347
        Me.MD_EEName4.Text = "EXPERIMENTAL EFFECT NAME"
        Me.MD_EEName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_PIC_Type4
        '
        Me.MD_PIC_Type4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_PIC_Type4.Location = New System.Drawing.Point(478, 547)
        Me.MD_PIC_Type4.Name = "MD_PIC_Type4"
        Me.MD_PIC_Type4.Size = New System.Drawing.Size(40, 30)
        Me.MD_PIC_Type4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_PIC_Type4.TabIndex = 2346
        Me.MD_PIC_Type4.TabStop = False
        '
        'MD_Health4
        '
        Me.MD_Health4.AutoEllipsis = True
        Me.MD_Health4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Health4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Health4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Health4.Location = New System.Drawing.Point(401, 547)
        Me.MD_Health4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Health4.Name = "MD_Health4"
        Me.MD_Health4.Size = New System.Drawing.Size(70, 20)
        Me.MD_Health4.TabIndex = 2345
        Me.MD_Health4.Text = "99,9 %"
        Me.MD_Health4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Active4
        '
        Me.MD_Active4.AutoEllipsis = True
        Me.MD_Active4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Active4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Active4.ForeColor = System.Drawing.Color.LimeGreen
        Me.MD_Active4.Location = New System.Drawing.Point(316, 587)
        Me.MD_Active4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Active4.Name = "MD_Active4"
        Me.MD_Active4.Size = New System.Drawing.Size(155, 20)
        Me.MD_Active4.TabIndex = 2344
        Me.MD_Active4.Text = "ACTIVE"
        Me.MD_Active4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Priority4
        '
        Me.MD_Priority4.AutoEllipsis = True
        Me.MD_Priority4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Priority4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Priority4.ForeColor = System.Drawing.Color.GreenYellow
        Me.MD_Priority4.Location = New System.Drawing.Point(316, 567)
        Me.MD_Priority4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Priority4.Name = "MD_Priority4"
        Me.MD_Priority4.Size = New System.Drawing.Size(155, 20)
        Me.MD_Priority4.TabIndex = 2343
        Me.MD_Priority4.Text = "PRIORITY: X"
        Me.MD_Priority4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Storage4
        '
        Me.MD_Storage4.AutoEllipsis = True
        Me.MD_Storage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Storage4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Storage4.ForeColor = System.Drawing.Color.Silver
        Me.MD_Storage4.Location = New System.Drawing.Point(161, 587)
        Me.MD_Storage4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Storage4.Name = "MD_Storage4"
        Me.MD_Storage4.Size = New System.Drawing.Size(155, 20)
        Me.MD_Storage4.TabIndex = 2342
        Me.MD_Storage4.Text = "STORAGE: 00.000"
        Me.MD_Storage4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mag4
        '
        Me.MD_Mag4.AutoEllipsis = True
        Me.MD_Mag4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mag4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mag4.ForeColor = System.Drawing.Color.Silver
        Me.MD_Mag4.Location = New System.Drawing.Point(161, 567)
        Me.MD_Mag4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mag4.Name = "MD_Mag4"
        Me.MD_Mag4.Size = New System.Drawing.Size(155, 20)
        Me.MD_Mag4.TabIndex = 2341
        Me.MD_Mag4.Text = "MAGAZINE: 0.000"
        Me.MD_Mag4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name4
        '
        Me.MD_Name4.AutoEllipsis = True
        Me.MD_Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Name4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name4.ForeColor = System.Drawing.Color.White
        Me.MD_Name4.Location = New System.Drawing.Point(161, 547)
        Me.MD_Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name4.Name = "MD_Name4"
        Me.MD_Name4.Size = New System.Drawing.Size(240, 20)
        Me.MD_Name4.TabIndex = 2340
        Me.MD_Name4.Text = "PLASMA POINT DEFENCE"
        Me.MD_Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Type4
        '
        Me.MD_Type4.AutoEllipsis = True
        Me.MD_Type4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Type4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Type4.ForeColor = System.Drawing.Color.Gold
        Me.MD_Type4.Location = New System.Drawing.Point(11, 547)
        Me.MD_Type4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Type4.Name = "MD_Type4"
        Me.MD_Type4.Size = New System.Drawing.Size(142, 60)
        Me.MD_Type4.TabIndex = 2339
        Me.MD_Type4.Text = "OPTIONAL INTERNAL"
        Me.MD_Type4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Back4
        '
        Me.MD_Back4.AutoEllipsis = True
        Me.MD_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Back4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Back4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Back4.Location = New System.Drawing.Point(161, 547)
        Me.MD_Back4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Back4.Name = "MD_Back4"
        Me.MD_Back4.Size = New System.Drawing.Size(1040, 60)
        Me.MD_Back4.TabIndex = 2338
        Me.MD_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod8Value3
        '
        Me.MD_Mod8Value3.AutoEllipsis = True
        Me.MD_Mod8Value3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod8Value3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod8Value3.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod8Value3.Location = New System.Drawing.Point(1017, 526)
        Me.MD_Mod8Value3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod8Value3.Name = "MD_Mod8Value3"
        Me.MD_Mod8Value3.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod8Value3.TabIndex = 2337
        Me.MD_Mod8Value3.Text = "+100 %"
        Me.MD_Mod8Value3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod8Name3
        '
        Me.MD_Mod8Name3.AutoEllipsis = True
        Me.MD_Mod8Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod8Name3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod8Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod8Name3.Location = New System.Drawing.Point(1067, 526)
        Me.MD_Mod8Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod8Name3.Name = "MD_Mod8Name3"
        Me.MD_Mod8Name3.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod8Name3.TabIndex = 2336
        Me.MD_Mod8Name3.Text = "DamagePerSecond"
        Me.MD_Mod8Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod4Value3
        '
        Me.MD_Mod4Value3.AutoEllipsis = True
        Me.MD_Mod4Value3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod4Value3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod4Value3.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod4Value3.Location = New System.Drawing.Point(833, 526)
        Me.MD_Mod4Value3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod4Value3.Name = "MD_Mod4Value3"
        Me.MD_Mod4Value3.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod4Value3.TabIndex = 2335
        Me.MD_Mod4Value3.Text = "+100 %"
        Me.MD_Mod4Value3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod4Name3
        '
        Me.MD_Mod4Name3.AutoEllipsis = True
        Me.MD_Mod4Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod4Name3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod4Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod4Name3.Location = New System.Drawing.Point(883, 526)
        Me.MD_Mod4Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod4Name3.Name = "MD_Mod4Name3"
        Me.MD_Mod4Name3.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod4Name3.TabIndex = 2334
        Me.MD_Mod4Name3.Text = "DamagePerSecond"
        Me.MD_Mod4Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod7Value3
        '
        Me.MD_Mod7Value3.AutoEllipsis = True
        Me.MD_Mod7Value3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod7Value3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod7Value3.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod7Value3.Location = New System.Drawing.Point(1017, 511)
        Me.MD_Mod7Value3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod7Value3.Name = "MD_Mod7Value3"
        Me.MD_Mod7Value3.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod7Value3.TabIndex = 2333
        Me.MD_Mod7Value3.Text = "+100 %"
        Me.MD_Mod7Value3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod7Name3
        '
        Me.MD_Mod7Name3.AutoEllipsis = True
        Me.MD_Mod7Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod7Name3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod7Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod7Name3.Location = New System.Drawing.Point(1067, 511)
        Me.MD_Mod7Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod7Name3.Name = "MD_Mod7Name3"
        Me.MD_Mod7Name3.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod7Name3.TabIndex = 2332
        Me.MD_Mod7Name3.Text = "DamagePerSecond"
        Me.MD_Mod7Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod3Value3
        '
        Me.MD_Mod3Value3.AutoEllipsis = True
        Me.MD_Mod3Value3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod3Value3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod3Value3.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod3Value3.Location = New System.Drawing.Point(833, 511)
        Me.MD_Mod3Value3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod3Value3.Name = "MD_Mod3Value3"
        Me.MD_Mod3Value3.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod3Value3.TabIndex = 2331
        Me.MD_Mod3Value3.Text = "+100 %"
        Me.MD_Mod3Value3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod3Name3
        '
        Me.MD_Mod3Name3.AutoEllipsis = True
        Me.MD_Mod3Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod3Name3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod3Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod3Name3.Location = New System.Drawing.Point(883, 511)
        Me.MD_Mod3Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod3Name3.Name = "MD_Mod3Name3"
        Me.MD_Mod3Name3.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod3Name3.TabIndex = 2330
        Me.MD_Mod3Name3.Text = "DamagePerSecond"
        Me.MD_Mod3Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod6Value3
        '
        Me.MD_Mod6Value3.AutoEllipsis = True
        Me.MD_Mod6Value3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod6Value3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod6Value3.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod6Value3.Location = New System.Drawing.Point(1017, 496)
        Me.MD_Mod6Value3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod6Value3.Name = "MD_Mod6Value3"
        Me.MD_Mod6Value3.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod6Value3.TabIndex = 2329
        Me.MD_Mod6Value3.Text = "+100 %"
        Me.MD_Mod6Value3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod6Name3
        '
        Me.MD_Mod6Name3.AutoEllipsis = True
        Me.MD_Mod6Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod6Name3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod6Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod6Name3.Location = New System.Drawing.Point(1067, 496)
        Me.MD_Mod6Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod6Name3.Name = "MD_Mod6Name3"
        Me.MD_Mod6Name3.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod6Name3.TabIndex = 2328
        Me.MD_Mod6Name3.Text = "DamagePerSecond"
        Me.MD_Mod6Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod2Value3
        '
        Me.MD_Mod2Value3.AutoEllipsis = True
        Me.MD_Mod2Value3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod2Value3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod2Value3.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod2Value3.Location = New System.Drawing.Point(833, 496)
        Me.MD_Mod2Value3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod2Value3.Name = "MD_Mod2Value3"
        Me.MD_Mod2Value3.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod2Value3.TabIndex = 2327
        Me.MD_Mod2Value3.Text = "+100 %"
        Me.MD_Mod2Value3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod2Name3
        '
        Me.MD_Mod2Name3.AutoEllipsis = True
        Me.MD_Mod2Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod2Name3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod2Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod2Name3.Location = New System.Drawing.Point(883, 496)
        Me.MD_Mod2Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod2Name3.Name = "MD_Mod2Name3"
        Me.MD_Mod2Name3.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod2Name3.TabIndex = 2326
        Me.MD_Mod2Name3.Text = "DamagePerSecond"
        Me.MD_Mod2Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod5Value3
        '
        Me.MD_Mod5Value3.AutoEllipsis = True
        Me.MD_Mod5Value3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod5Value3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod5Value3.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod5Value3.Location = New System.Drawing.Point(1017, 481)
        Me.MD_Mod5Value3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod5Value3.Name = "MD_Mod5Value3"
        Me.MD_Mod5Value3.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod5Value3.TabIndex = 2325
        Me.MD_Mod5Value3.Text = "+100 %"
        Me.MD_Mod5Value3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod5Name3
        '
        Me.MD_Mod5Name3.AutoEllipsis = True
        Me.MD_Mod5Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod5Name3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod5Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod5Name3.Location = New System.Drawing.Point(1067, 481)
        Me.MD_Mod5Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod5Name3.Name = "MD_Mod5Name3"
        Me.MD_Mod5Name3.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod5Name3.TabIndex = 2324
        Me.MD_Mod5Name3.Text = "DamagePerSecond"
        Me.MD_Mod5Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod1Value3
        '
        Me.MD_Mod1Value3.AutoEllipsis = True
        Me.MD_Mod1Value3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod1Value3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod1Value3.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod1Value3.Location = New System.Drawing.Point(833, 481)
        Me.MD_Mod1Value3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod1Value3.Name = "MD_Mod1Value3"
        Me.MD_Mod1Value3.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod1Value3.TabIndex = 2323
        Me.MD_Mod1Value3.Text = "+100 %"
        Me.MD_Mod1Value3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod1Name3
        '
        Me.MD_Mod1Name3.AutoEllipsis = True
        Me.MD_Mod1Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod1Name3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod1Name3.ForeColor = System.Drawing.Color.Aquamarine
        Me.MD_Mod1Name3.Location = New System.Drawing.Point(883, 481)
        Me.MD_Mod1Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod1Name3.Name = "MD_Mod1Name3"
        Me.MD_Mod1Name3.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod1Name3.TabIndex = 2322
        Me.MD_Mod1Name3.Text = "DamagePerSecond"
        Me.MD_Mod1Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_EEQuality3
        '
        Me.MD_EEQuality3.AutoEllipsis = True
        Me.MD_EEQuality3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_EEQuality3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEQuality3.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EEQuality3.Location = New System.Drawing.Point(708, 501)
        Me.MD_EEQuality3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEQuality3.Name = "MD_EEQuality3"
        Me.MD_EEQuality3.Size = New System.Drawing.Size(117, 20)
        Me.MD_EEQuality3.TabIndex = 2321
        Me.MD_EEQuality3.Text = "QUALITY: 100%"
        Me.MD_EEQuality3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_EELevel3
        '
        Me.MD_EELevel3.AutoEllipsis = True
        Me.MD_EELevel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_EELevel3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EELevel3.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EELevel3.Location = New System.Drawing.Point(748, 521)
        Me.MD_EELevel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EELevel3.Name = "MD_EELevel3"
        Me.MD_EELevel3.Size = New System.Drawing.Size(77, 20)
        Me.MD_EELevel3.TabIndex = 2320
        Me.MD_EELevel3.Text = "LEVEL: 5"
        Me.MD_EELevel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_EEBlueprint3
        '
        Me.MD_EEBlueprint3.AutoEllipsis = True
        Me.MD_EEBlueprint3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_EEBlueprint3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEBlueprint3.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EEBlueprint3.Location = New System.Drawing.Point(525, 521)
        Me.MD_EEBlueprint3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEBlueprint3.Name = "MD_EEBlueprint3"
        Me.MD_EEBlueprint3.Size = New System.Drawing.Size(226, 20)
        Me.MD_EEBlueprint3.TabIndex = 2319
        Me.MD_EEBlueprint3.Text = "BLUEPRINT NAME"
        Me.MD_EEBlueprint3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_EEEngineer3
        '
        Me.MD_EEEngineer3.AutoEllipsis = True
        Me.MD_EEEngineer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_EEEngineer3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEEngineer3.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EEEngineer3.Location = New System.Drawing.Point(525, 501)
        Me.MD_EEEngineer3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEEngineer3.Name = "MD_EEEngineer3"
        Me.MD_EEEngineer3.Size = New System.Drawing.Size(183, 20)
        Me.MD_EEEngineer3.TabIndex = 2318
        Me.MD_EEEngineer3.Text = "ENGINEER NAME"
        Me.MD_EEEngineer3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_EEName3
        '
        Me.MD_EEName3.AutoEllipsis = True
        Me.MD_EEName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_EEName3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEName3.ForeColor = System.Drawing.Color.White
        Me.MD_EEName3.Location = New System.Drawing.Point(525, 481)
        Me.MD_EEName3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEName3.Name = "MD_EEName3"
        Me.MD_EEName3.Size = New System.Drawing.Size(300, 20)
        Me.MD_EEName3.TabIndex = 2317
        Me.MD_EEName3.Text = "EXPERIMENTAL EFFECT NAME"
        Me.MD_EEName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_PIC_Type3
        '
        Me.MD_PIC_Type3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_PIC_Type3.Location = New System.Drawing.Point(478, 481)
        Me.MD_PIC_Type3.Name = "MD_PIC_Type3"
        Me.MD_PIC_Type3.Size = New System.Drawing.Size(40, 30)
        Me.MD_PIC_Type3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_PIC_Type3.TabIndex = 2316
        Me.MD_PIC_Type3.TabStop = False
        '
        'MD_Health3
        '
        Me.MD_Health3.AutoEllipsis = True
        Me.MD_Health3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Health3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Health3.ForeColor = System.Drawing.Color.Lime
        Me.MD_Health3.Location = New System.Drawing.Point(401, 481)
        Me.MD_Health3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Health3.Name = "MD_Health3"
        Me.MD_Health3.Size = New System.Drawing.Size(70, 20)
        Me.MD_Health3.TabIndex = 2315
        Me.MD_Health3.Text = "99,9 %"
        Me.MD_Health3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Active3
        '
        Me.MD_Active3.AutoEllipsis = True
        Me.MD_Active3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Active3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Active3.ForeColor = System.Drawing.Color.LimeGreen
        Me.MD_Active3.Location = New System.Drawing.Point(316, 521)
        Me.MD_Active3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Active3.Name = "MD_Active3"
        Me.MD_Active3.Size = New System.Drawing.Size(155, 20)
        Me.MD_Active3.TabIndex = 2314
        Me.MD_Active3.Text = "ACTIVE"
        Me.MD_Active3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Priority3
        '
        Me.MD_Priority3.AutoEllipsis = True
        Me.MD_Priority3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Priority3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Priority3.ForeColor = System.Drawing.Color.GreenYellow
        Me.MD_Priority3.Location = New System.Drawing.Point(316, 501)
        Me.MD_Priority3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Priority3.Name = "MD_Priority3"
        Me.MD_Priority3.Size = New System.Drawing.Size(155, 20)
        Me.MD_Priority3.TabIndex = 2313
        Me.MD_Priority3.Text = "PRIORITY: X"
        Me.MD_Priority3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Storage3
        '
        Me.MD_Storage3.AutoEllipsis = True
        Me.MD_Storage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Storage3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Storage3.ForeColor = System.Drawing.Color.Silver
        Me.MD_Storage3.Location = New System.Drawing.Point(161, 521)
        Me.MD_Storage3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Storage3.Name = "MD_Storage3"
        Me.MD_Storage3.Size = New System.Drawing.Size(155, 20)
        Me.MD_Storage3.TabIndex = 2312
        Me.MD_Storage3.Text = "STORAGE: 00.000"
        Me.MD_Storage3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mag3
        '
        Me.MD_Mag3.AutoEllipsis = True
        Me.MD_Mag3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mag3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mag3.ForeColor = System.Drawing.Color.Silver
        Me.MD_Mag3.Location = New System.Drawing.Point(161, 501)
        Me.MD_Mag3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mag3.Name = "MD_Mag3"
        Me.MD_Mag3.Size = New System.Drawing.Size(155, 20)
        Me.MD_Mag3.TabIndex = 2311
        Me.MD_Mag3.Text = "MAGAZINE: 0.000"
        Me.MD_Mag3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name3
        '
        Me.MD_Name3.AutoEllipsis = True
        Me.MD_Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Name3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name3.ForeColor = System.Drawing.Color.White
        Me.MD_Name3.Location = New System.Drawing.Point(161, 481)
        Me.MD_Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name3.Name = "MD_Name3"
        Me.MD_Name3.Size = New System.Drawing.Size(240, 20)
        Me.MD_Name3.TabIndex = 2310
        Me.MD_Name3.Text = "PLASMA POINT DEFENCE"
        Me.MD_Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Type3
        '
        Me.MD_Type3.AutoEllipsis = True
        Me.MD_Type3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Type3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Type3.ForeColor = System.Drawing.Color.Gold
        Me.MD_Type3.Location = New System.Drawing.Point(11, 481)
        Me.MD_Type3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Type3.Name = "MD_Type3"
        Me.MD_Type3.Size = New System.Drawing.Size(142, 60)
        Me.MD_Type3.TabIndex = 2309
        Me.MD_Type3.Text = "CORE INTERNAL"
        Me.MD_Type3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Back3
        '
        Me.MD_Back3.AutoEllipsis = True
        Me.MD_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Back3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Back3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Back3.Location = New System.Drawing.Point(161, 481)
        Me.MD_Back3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Back3.Name = "MD_Back3"
        Me.MD_Back3.Size = New System.Drawing.Size(1040, 60)
        Me.MD_Back3.TabIndex = 2308
        Me.MD_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod8Value2
        '
        Me.MD_Mod8Value2.AutoEllipsis = True
        Me.MD_Mod8Value2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod8Value2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod8Value2.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod8Value2.Location = New System.Drawing.Point(1017, 460)
        Me.MD_Mod8Value2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod8Value2.Name = "MD_Mod8Value2"
        Me.MD_Mod8Value2.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod8Value2.TabIndex = 2307
        Me.MD_Mod8Value2.Text = "+100 %"
        Me.MD_Mod8Value2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod8Name2
        '
        Me.MD_Mod8Name2.AutoEllipsis = True
        Me.MD_Mod8Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod8Name2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod8Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod8Name2.Location = New System.Drawing.Point(1067, 460)
        Me.MD_Mod8Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod8Name2.Name = "MD_Mod8Name2"
        Me.MD_Mod8Name2.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod8Name2.TabIndex = 2306
        Me.MD_Mod8Name2.Text = "DamagePerSecond"
        Me.MD_Mod8Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod4Value2
        '
        Me.MD_Mod4Value2.AutoEllipsis = True
        Me.MD_Mod4Value2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod4Value2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod4Value2.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod4Value2.Location = New System.Drawing.Point(833, 460)
        Me.MD_Mod4Value2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod4Value2.Name = "MD_Mod4Value2"
        Me.MD_Mod4Value2.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod4Value2.TabIndex = 2305
        Me.MD_Mod4Value2.Text = "+100 %"
    End Sub

End Class
