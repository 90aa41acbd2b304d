Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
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
        Me.MD_EELevel4.Location = New System.Drawing.Point(1119, 946)
        Me.MD_EELevel4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EELevel4.Name = "MD_EELevel4"
        Me.MD_EELevel4.Size = New System.Drawing.Size(116, 31)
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
        Me.MD_EEBlueprint4.Location = New System.Drawing.Point(784, 946)
        Me.MD_EEBlueprint4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEBlueprint4.Name = "MD_EEBlueprint4"
        Me.MD_EEBlueprint4.Size = New System.Drawing.Size(339, 31)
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
        Me.MD_EEEngineer4.Location = New System.Drawing.Point(784, 915)
        Me.MD_EEEngineer4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEEngineer4.Name = "MD_EEEngineer4"
        Me.MD_EEEngineer4.Size = New System.Drawing.Size(274, 31)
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
        Me.MD_EEName4.Location = New System.Drawing.Point(784, 885)
        Me.MD_EEName4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEName4.Name = "MD_EEName4"
        Me.MD_EEName4.Size = New System.Drawing.Size(450, 31)
        Me.MD_EEName4.TabIndex = 2347
        Me.MD_EEName4.Text = "EXPERIMENTAL EFFECT NAME"
        Me.MD_EEName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_PIC_Type4
        '
        Me.MD_PIC_Type4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_PIC_Type4.Location = New System.Drawing.Point(714, 885)
        Me.MD_PIC_Type4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MD_PIC_Type4.Name = "MD_PIC_Type4"
        Me.MD_PIC_Type4.Size = New System.Drawing.Size(60, 46)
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
        Me.MD_Health4.Location = New System.Drawing.Point(598, 885)
        Me.MD_Health4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Health4.Name = "MD_Health4"
        Me.MD_Health4.Size = New System.Drawing.Size(105, 31)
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
        Me.MD_Active4.Location = New System.Drawing.Point(471, 946)
        Me.MD_Active4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Active4.Name = "MD_Active4"
        Me.MD_Active4.Size = New System.Drawing.Size(232, 31)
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
        Me.MD_Priority4.Location = New System.Drawing.Point(471, 915)
        Me.MD_Priority4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Priority4.Name = "MD_Priority4"
        Me.MD_Priority4.Size = New System.Drawing.Size(232, 31)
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
        Me.MD_Storage4.Location = New System.Drawing.Point(238, 946)
        Me.MD_Storage4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Storage4.Name = "MD_Storage4"
        Me.MD_Storage4.Size = New System.Drawing.Size(232, 31)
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
        Me.MD_Mag4.Location = New System.Drawing.Point(238, 915)
        Me.MD_Mag4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mag4.Name = "MD_Mag4"
        Me.MD_Mag4.Size = New System.Drawing.Size(232, 31)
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
        Me.MD_Name4.Location = New System.Drawing.Point(238, 885)
        Me.MD_Name4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Name4.Name = "MD_Name4"
        Me.MD_Name4.Size = New System.Drawing.Size(360, 31)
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
        Me.MD_Type4.Location = New System.Drawing.Point(14, 885)
        Me.MD_Type4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Type4.Name = "MD_Type4"
        Me.MD_Type4.Size = New System.Drawing.Size(213, 92)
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
        Me.MD_Back4.Location = New System.Drawing.Point(238, 885)
        Me.MD_Back4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Back4.Name = "MD_Back4"
        Me.MD_Back4.Size = New System.Drawing.Size(1560, 92)
        Me.MD_Back4.TabIndex = 2338
        Me.MD_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod8Value3
        '
        Me.MD_Mod8Value3.AutoEllipsis = True
        Me.MD_Mod8Value3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod8Value3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod8Value3.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod8Value3.Location = New System.Drawing.Point(1522, 852)
        Me.MD_Mod8Value3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod8Value3.Name = "MD_Mod8Value3"
        Me.MD_Mod8Value3.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod8Name3.Location = New System.Drawing.Point(1598, 852)
        Me.MD_Mod8Name3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod8Name3.Name = "MD_Mod8Name3"
        Me.MD_Mod8Name3.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod4Value3.Location = New System.Drawing.Point(1246, 852)
        Me.MD_Mod4Value3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod4Value3.Name = "MD_Mod4Value3"
        Me.MD_Mod4Value3.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod4Name3.Location = New System.Drawing.Point(1322, 852)
        Me.MD_Mod4Name3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod4Name3.Name = "MD_Mod4Name3"
        Me.MD_Mod4Name3.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod7Value3.Location = New System.Drawing.Point(1522, 829)
        Me.MD_Mod7Value3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod7Value3.Name = "MD_Mod7Value3"
        Me.MD_Mod7Value3.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod7Name3.Location = New System.Drawing.Point(1598, 829)
        Me.MD_Mod7Name3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod7Name3.Name = "MD_Mod7Name3"
        Me.MD_Mod7Name3.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod3Value3.Location = New System.Drawing.Point(1246, 829)
        Me.MD_Mod3Value3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod3Value3.Name = "MD_Mod3Value3"
        Me.MD_Mod3Value3.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod3Name3.Location = New System.Drawing.Point(1322, 829)
        Me.MD_Mod3Name3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod3Name3.Name = "MD_Mod3Name3"
        Me.MD_Mod3Name3.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod6Value3.Location = New System.Drawing.Point(1522, 806)
        Me.MD_Mod6Value3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod6Value3.Name = "MD_Mod6Value3"
        Me.MD_Mod6Value3.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod6Name3.Location = New System.Drawing.Point(1598, 806)
        Me.MD_Mod6Name3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod6Name3.Name = "MD_Mod6Name3"
        Me.MD_Mod6Name3.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod2Value3.Location = New System.Drawing.Point(1246, 806)
        Me.MD_Mod2Value3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod2Value3.Name = "MD_Mod2Value3"
        Me.MD_Mod2Value3.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod2Name3.Location = New System.Drawing.Point(1322, 806)
        Me.MD_Mod2Name3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod2Name3.Name = "MD_Mod2Name3"
        Me.MD_Mod2Name3.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod5Value3.Location = New System.Drawing.Point(1522, 783)
        Me.MD_Mod5Value3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod5Value3.Name = "MD_Mod5Value3"
        Me.MD_Mod5Value3.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod5Name3.Location = New System.Drawing.Point(1598, 783)
        Me.MD_Mod5Name3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod5Name3.Name = "MD_Mod5Name3"
        Me.MD_Mod5Name3.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod1Value3.Location = New System.Drawing.Point(1246, 783)
        Me.MD_Mod1Value3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod1Value3.Name = "MD_Mod1Value3"
        Me.MD_Mod1Value3.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod1Name3.Location = New System.Drawing.Point(1322, 783)
        Me.MD_Mod1Name3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod1Name3.Name = "MD_Mod1Name3"
        Me.MD_Mod1Name3.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_EEQuality3.Location = New System.Drawing.Point(1059, 814)
        Me.MD_EEQuality3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEQuality3.Name = "MD_EEQuality3"
        Me.MD_EEQuality3.Size = New System.Drawing.Size(176, 31)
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
        Me.MD_EELevel3.Location = New System.Drawing.Point(1119, 845)
        Me.MD_EELevel3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EELevel3.Name = "MD_EELevel3"
        Me.MD_EELevel3.Size = New System.Drawing.Size(116, 31)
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
        Me.MD_EEBlueprint3.Location = New System.Drawing.Point(784, 845)
        Me.MD_EEBlueprint3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEBlueprint3.Name = "MD_EEBlueprint3"
        Me.MD_EEBlueprint3.Size = New System.Drawing.Size(339, 31)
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
        Me.MD_EEEngineer3.Location = New System.Drawing.Point(784, 814)
        Me.MD_EEEngineer3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEEngineer3.Name = "MD_EEEngineer3"
        Me.MD_EEEngineer3.Size = New System.Drawing.Size(274, 31)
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
        Me.MD_EEName3.Location = New System.Drawing.Point(784, 783)
        Me.MD_EEName3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEName3.Name = "MD_EEName3"
        Me.MD_EEName3.Size = New System.Drawing.Size(450, 31)
        Me.MD_EEName3.TabIndex = 2317
        Me.MD_EEName3.Text = "EXPERIMENTAL EFFECT NAME"
        Me.MD_EEName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_PIC_Type3
        '
        Me.MD_PIC_Type3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_PIC_Type3.Location = New System.Drawing.Point(714, 783)
        Me.MD_PIC_Type3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MD_PIC_Type3.Name = "MD_PIC_Type3"
        Me.MD_PIC_Type3.Size = New System.Drawing.Size(60, 46)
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
        Me.MD_Health3.Location = New System.Drawing.Point(598, 783)
        Me.MD_Health3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Health3.Name = "MD_Health3"
        Me.MD_Health3.Size = New System.Drawing.Size(105, 31)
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
        Me.MD_Active3.Location = New System.Drawing.Point(471, 845)
        Me.MD_Active3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Active3.Name = "MD_Active3"
        Me.MD_Active3.Size = New System.Drawing.Size(232, 31)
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
        Me.MD_Priority3.Location = New System.Drawing.Point(471, 814)
        Me.MD_Priority3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Priority3.Name = "MD_Priority3"
        Me.MD_Priority3.Size = New System.Drawing.Size(232, 31)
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
        Me.MD_Storage3.Location = New System.Drawing.Point(238, 845)
        Me.MD_Storage3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Storage3.Name = "MD_Storage3"
        Me.MD_Storage3.Size = New System.Drawing.Size(232, 31)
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
        Me.MD_Mag3.Location = New System.Drawing.Point(238, 814)
        Me.MD_Mag3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mag3.Name = "MD_Mag3"
        Me.MD_Mag3.Size = New System.Drawing.Size(232, 31)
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
        Me.MD_Name3.Location = New System.Drawing.Point(238, 783)
        Me.MD_Name3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Name3.Name = "MD_Name3"
        Me.MD_Name3.Size = New System.Drawing.Size(360, 31)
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
        Me.MD_Type3.Location = New System.Drawing.Point(14, 783)
        Me.MD_Type3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Type3.Name = "MD_Type3"
        Me.MD_Type3.Size = New System.Drawing.Size(213, 92)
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
        Me.MD_Back3.Location = New System.Drawing.Point(238, 783)
        Me.MD_Back3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Back3.Name = "MD_Back3"
        Me.MD_Back3.Size = New System.Drawing.Size(1560, 92)
        Me.MD_Back3.TabIndex = 2308
        Me.MD_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod8Value2
        '
        Me.MD_Mod8Value2.AutoEllipsis = True
        Me.MD_Mod8Value2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod8Value2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod8Value2.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod8Value2.Location = New System.Drawing.Point(1522, 751)
        Me.MD_Mod8Value2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod8Value2.Name = "MD_Mod8Value2"
        Me.MD_Mod8Value2.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod8Name2.Location = New System.Drawing.Point(1598, 751)
        Me.MD_Mod8Name2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod8Name2.Name = "MD_Mod8Name2"
        Me.MD_Mod8Name2.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod4Value2.Location = New System.Drawing.Point(1246, 751)
        Me.MD_Mod4Value2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod4Value2.Name = "MD_Mod4Value2"
        Me.MD_Mod4Value2.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod4Value2.TabIndex = 2305
        Me.MD_Mod4Value2.Text = "+100 %"
        Me.MD_Mod4Value2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod4Name2
        '
        Me.MD_Mod4Name2.AutoEllipsis = True
        Me.MD_Mod4Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod4Name2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod4Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod4Name2.Location = New System.Drawing.Point(1322, 751)
        Me.MD_Mod4Name2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod4Name2.Name = "MD_Mod4Name2"
        Me.MD_Mod4Name2.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod4Name2.TabIndex = 2304
        Me.MD_Mod4Name2.Text = "DamagePerSecond"
        Me.MD_Mod4Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod7Value2
        '
        Me.MD_Mod7Value2.AutoEllipsis = True
        Me.MD_Mod7Value2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod7Value2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod7Value2.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod7Value2.Location = New System.Drawing.Point(1522, 728)
        Me.MD_Mod7Value2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod7Value2.Name = "MD_Mod7Value2"
        Me.MD_Mod7Value2.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod7Value2.TabIndex = 2303
        Me.MD_Mod7Value2.Text = "+100 %"
        Me.MD_Mod7Value2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod7Name2
        '
        Me.MD_Mod7Name2.AutoEllipsis = True
        Me.MD_Mod7Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod7Name2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod7Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod7Name2.Location = New System.Drawing.Point(1598, 728)
        Me.MD_Mod7Name2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod7Name2.Name = "MD_Mod7Name2"
        Me.MD_Mod7Name2.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod7Name2.TabIndex = 2302
        Me.MD_Mod7Name2.Text = "DamagePerSecond"
        Me.MD_Mod7Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod3Value2
        '
        Me.MD_Mod3Value2.AutoEllipsis = True
        Me.MD_Mod3Value2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod3Value2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod3Value2.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod3Value2.Location = New System.Drawing.Point(1246, 728)
        Me.MD_Mod3Value2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod3Value2.Name = "MD_Mod3Value2"
        Me.MD_Mod3Value2.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod3Value2.TabIndex = 2301
        Me.MD_Mod3Value2.Text = "+100 %"
        Me.MD_Mod3Value2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod3Name2
        '
        Me.MD_Mod3Name2.AutoEllipsis = True
        Me.MD_Mod3Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod3Name2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod3Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod3Name2.Location = New System.Drawing.Point(1322, 728)
        Me.MD_Mod3Name2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod3Name2.Name = "MD_Mod3Name2"
        Me.MD_Mod3Name2.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod3Name2.TabIndex = 2300
        Me.MD_Mod3Name2.Text = "DamagePerSecond"
        Me.MD_Mod3Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod6Value2
        '
        Me.MD_Mod6Value2.AutoEllipsis = True
        Me.MD_Mod6Value2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod6Value2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod6Value2.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod6Value2.Location = New System.Drawing.Point(1522, 705)
        Me.MD_Mod6Value2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod6Value2.Name = "MD_Mod6Value2"
        Me.MD_Mod6Value2.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod6Value2.TabIndex = 2299
        Me.MD_Mod6Value2.Text = "+100 %"
        Me.MD_Mod6Value2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod6Name2
        '
        Me.MD_Mod6Name2.AutoEllipsis = True
        Me.MD_Mod6Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod6Name2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod6Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod6Name2.Location = New System.Drawing.Point(1598, 705)
        Me.MD_Mod6Name2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod6Name2.Name = "MD_Mod6Name2"
        Me.MD_Mod6Name2.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod6Name2.TabIndex = 2298
        Me.MD_Mod6Name2.Text = "DamagePerSecond"
        Me.MD_Mod6Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod2Value2
        '
        Me.MD_Mod2Value2.AutoEllipsis = True
        Me.MD_Mod2Value2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod2Value2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod2Value2.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod2Value2.Location = New System.Drawing.Point(1246, 705)
        Me.MD_Mod2Value2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod2Value2.Name = "MD_Mod2Value2"
        Me.MD_Mod2Value2.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod2Value2.TabIndex = 2297
        Me.MD_Mod2Value2.Text = "+100 %"
        Me.MD_Mod2Value2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod2Name2
        '
        Me.MD_Mod2Name2.AutoEllipsis = True
        Me.MD_Mod2Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod2Name2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod2Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod2Name2.Location = New System.Drawing.Point(1322, 705)
        Me.MD_Mod2Name2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod2Name2.Name = "MD_Mod2Name2"
        Me.MD_Mod2Name2.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod2Name2.TabIndex = 2296
        Me.MD_Mod2Name2.Text = "DamagePerSecond"
        Me.MD_Mod2Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod5Value2
        '
        Me.MD_Mod5Value2.AutoEllipsis = True
        Me.MD_Mod5Value2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod5Value2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod5Value2.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod5Value2.Location = New System.Drawing.Point(1522, 682)
        Me.MD_Mod5Value2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod5Value2.Name = "MD_Mod5Value2"
        Me.MD_Mod5Value2.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod5Value2.TabIndex = 2295
        Me.MD_Mod5Value2.Text = "+100 %"
        Me.MD_Mod5Value2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod5Name2
        '
        Me.MD_Mod5Name2.AutoEllipsis = True
        Me.MD_Mod5Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod5Name2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod5Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod5Name2.Location = New System.Drawing.Point(1598, 682)
        Me.MD_Mod5Name2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod5Name2.Name = "MD_Mod5Name2"
        Me.MD_Mod5Name2.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod5Name2.TabIndex = 2294
        Me.MD_Mod5Name2.Text = "DamagePerSecond"
        Me.MD_Mod5Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod1Value2
        '
        Me.MD_Mod1Value2.AutoEllipsis = True
        Me.MD_Mod1Value2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod1Value2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod1Value2.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod1Value2.Location = New System.Drawing.Point(1246, 682)
        Me.MD_Mod1Value2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod1Value2.Name = "MD_Mod1Value2"
        Me.MD_Mod1Value2.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod1Value2.TabIndex = 2293
        Me.MD_Mod1Value2.Text = "+100 %"
        Me.MD_Mod1Value2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod1Name2
        '
        Me.MD_Mod1Name2.AutoEllipsis = True
        Me.MD_Mod1Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod1Name2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod1Name2.ForeColor = System.Drawing.Color.Aquamarine
        Me.MD_Mod1Name2.Location = New System.Drawing.Point(1322, 682)
        Me.MD_Mod1Name2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod1Name2.Name = "MD_Mod1Name2"
        Me.MD_Mod1Name2.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod1Name2.TabIndex = 2292
        Me.MD_Mod1Name2.Text = "DamagePerSecond"
        Me.MD_Mod1Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_EEQuality2
        '
        Me.MD_EEQuality2.AutoEllipsis = True
        Me.MD_EEQuality2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_EEQuality2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEQuality2.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EEQuality2.Location = New System.Drawing.Point(1059, 712)
        Me.MD_EEQuality2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEQuality2.Name = "MD_EEQuality2"
        Me.MD_EEQuality2.Size = New System.Drawing.Size(176, 31)
        Me.MD_EEQuality2.TabIndex = 2291
        Me.MD_EEQuality2.Text = "QUALITY: 100%"
        Me.MD_EEQuality2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_EELevel2
        '
        Me.MD_EELevel2.AutoEllipsis = True
        Me.MD_EELevel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_EELevel2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EELevel2.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EELevel2.Location = New System.Drawing.Point(1119, 743)
        Me.MD_EELevel2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EELevel2.Name = "MD_EELevel2"
        Me.MD_EELevel2.Size = New System.Drawing.Size(116, 31)
        Me.MD_EELevel2.TabIndex = 2290
        Me.MD_EELevel2.Text = "LEVEL: 5"
        Me.MD_EELevel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_EEBlueprint2
        '
        Me.MD_EEBlueprint2.AutoEllipsis = True
        Me.MD_EEBlueprint2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_EEBlueprint2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEBlueprint2.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EEBlueprint2.Location = New System.Drawing.Point(784, 743)
        Me.MD_EEBlueprint2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEBlueprint2.Name = "MD_EEBlueprint2"
        Me.MD_EEBlueprint2.Size = New System.Drawing.Size(339, 31)
        Me.MD_EEBlueprint2.TabIndex = 2289
        Me.MD_EEBlueprint2.Text = "BLUEPRINT NAME"
        Me.MD_EEBlueprint2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_EEEngineer2
        '
        Me.MD_EEEngineer2.AutoEllipsis = True
        Me.MD_EEEngineer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_EEEngineer2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEEngineer2.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EEEngineer2.Location = New System.Drawing.Point(784, 712)
        Me.MD_EEEngineer2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEEngineer2.Name = "MD_EEEngineer2"
        Me.MD_EEEngineer2.Size = New System.Drawing.Size(274, 31)
        Me.MD_EEEngineer2.TabIndex = 2288
        Me.MD_EEEngineer2.Text = "ENGINEER NAME"
        Me.MD_EEEngineer2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_EEName2
        '
        Me.MD_EEName2.AutoEllipsis = True
        Me.MD_EEName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_EEName2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEName2.ForeColor = System.Drawing.Color.White
        Me.MD_EEName2.Location = New System.Drawing.Point(784, 682)
        Me.MD_EEName2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEName2.Name = "MD_EEName2"
        Me.MD_EEName2.Size = New System.Drawing.Size(450, 31)
        Me.MD_EEName2.TabIndex = 2287
        Me.MD_EEName2.Text = "EXPERIMENTAL EFFECT NAME"
        Me.MD_EEName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_PIC_Type2
        '
        Me.MD_PIC_Type2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_PIC_Type2.Location = New System.Drawing.Point(714, 682)
        Me.MD_PIC_Type2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MD_PIC_Type2.Name = "MD_PIC_Type2"
        Me.MD_PIC_Type2.Size = New System.Drawing.Size(60, 46)
        Me.MD_PIC_Type2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_PIC_Type2.TabIndex = 2286
        Me.MD_PIC_Type2.TabStop = False
        '
        'MD_Health2
        '
        Me.MD_Health2.AutoEllipsis = True
        Me.MD_Health2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Health2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Health2.ForeColor = System.Drawing.Color.Lime
        Me.MD_Health2.Location = New System.Drawing.Point(598, 682)
        Me.MD_Health2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Health2.Name = "MD_Health2"
        Me.MD_Health2.Size = New System.Drawing.Size(105, 31)
        Me.MD_Health2.TabIndex = 2285
        Me.MD_Health2.Text = "99,9 %"
        Me.MD_Health2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Active2
        '
        Me.MD_Active2.AutoEllipsis = True
        Me.MD_Active2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Active2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Active2.ForeColor = System.Drawing.Color.LimeGreen
        Me.MD_Active2.Location = New System.Drawing.Point(471, 743)
        Me.MD_Active2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Active2.Name = "MD_Active2"
        Me.MD_Active2.Size = New System.Drawing.Size(232, 31)
        Me.MD_Active2.TabIndex = 2284
        Me.MD_Active2.Text = "ACTIVE"
        Me.MD_Active2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Priority2
        '
        Me.MD_Priority2.AutoEllipsis = True
        Me.MD_Priority2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Priority2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Priority2.ForeColor = System.Drawing.Color.GreenYellow
        Me.MD_Priority2.Location = New System.Drawing.Point(471, 712)
        Me.MD_Priority2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Priority2.Name = "MD_Priority2"
        Me.MD_Priority2.Size = New System.Drawing.Size(232, 31)
        Me.MD_Priority2.TabIndex = 2283
        Me.MD_Priority2.Text = "PRIORITY: X"
        Me.MD_Priority2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Storage2
        '
        Me.MD_Storage2.AutoEllipsis = True
        Me.MD_Storage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Storage2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Storage2.ForeColor = System.Drawing.Color.Silver
        Me.MD_Storage2.Location = New System.Drawing.Point(238, 743)
        Me.MD_Storage2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Storage2.Name = "MD_Storage2"
        Me.MD_Storage2.Size = New System.Drawing.Size(232, 31)
        Me.MD_Storage2.TabIndex = 2282
        Me.MD_Storage2.Text = "STORAGE: 00.000"
        Me.MD_Storage2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mag2
        '
        Me.MD_Mag2.AutoEllipsis = True
        Me.MD_Mag2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mag2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mag2.ForeColor = System.Drawing.Color.Silver
        Me.MD_Mag2.Location = New System.Drawing.Point(238, 712)
        Me.MD_Mag2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mag2.Name = "MD_Mag2"
        Me.MD_Mag2.Size = New System.Drawing.Size(232, 31)
        Me.MD_Mag2.TabIndex = 2281
        Me.MD_Mag2.Text = "MAGAZINE: 0.000"
        Me.MD_Mag2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name2
        '
        Me.MD_Name2.AutoEllipsis = True
        Me.MD_Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Name2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name2.ForeColor = System.Drawing.Color.White
        Me.MD_Name2.Location = New System.Drawing.Point(238, 682)
        Me.MD_Name2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Name2.Name = "MD_Name2"
        Me.MD_Name2.Size = New System.Drawing.Size(360, 31)
        Me.MD_Name2.TabIndex = 2280
        Me.MD_Name2.Text = "PLASMA POINT DEFENCE"
        Me.MD_Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Type2
        '
        Me.MD_Type2.AutoEllipsis = True
        Me.MD_Type2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Type2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Type2.ForeColor = System.Drawing.Color.Gold
        Me.MD_Type2.Location = New System.Drawing.Point(14, 682)
        Me.MD_Type2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Type2.Name = "MD_Type2"
        Me.MD_Type2.Size = New System.Drawing.Size(213, 92)
        Me.MD_Type2.TabIndex = 2279
        Me.MD_Type2.Text = "UTILITY MOUNT"
        Me.MD_Type2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Back2
        '
        Me.MD_Back2.AutoEllipsis = True
        Me.MD_Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Back2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Back2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Back2.Location = New System.Drawing.Point(238, 682)
        Me.MD_Back2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Back2.Name = "MD_Back2"
        Me.MD_Back2.Size = New System.Drawing.Size(1560, 92)
        Me.MD_Back2.TabIndex = 2278
        Me.MD_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SB_Modules
        '
        Me.SB_Modules.LargeChange = 1
        Me.SB_Modules.Location = New System.Drawing.Point(1804, 580)
        Me.SB_Modules.Name = "SB_Modules"
        Me.SB_Modules.Size = New System.Drawing.Size(17, 397)
        Me.SB_Modules.TabIndex = 2277
        '
        'MD_Mod8Value1
        '
        Me.MD_Mod8Value1.AutoEllipsis = True
        Me.MD_Mod8Value1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod8Value1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod8Value1.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod8Value1.Location = New System.Drawing.Point(1522, 649)
        Me.MD_Mod8Value1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod8Value1.Name = "MD_Mod8Value1"
        Me.MD_Mod8Value1.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod8Value1.TabIndex = 2276
        Me.MD_Mod8Value1.Text = "+100 %"
        Me.MD_Mod8Value1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod8Name1
        '
        Me.MD_Mod8Name1.AutoEllipsis = True
        Me.MD_Mod8Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod8Name1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod8Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod8Name1.Location = New System.Drawing.Point(1598, 649)
        Me.MD_Mod8Name1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod8Name1.Name = "MD_Mod8Name1"
        Me.MD_Mod8Name1.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod8Name1.TabIndex = 2275
        Me.MD_Mod8Name1.Text = "DamagePerSecond"
        Me.MD_Mod8Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod4Value1
        '
        Me.MD_Mod4Value1.AutoEllipsis = True
        Me.MD_Mod4Value1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod4Value1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod4Value1.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod4Value1.Location = New System.Drawing.Point(1246, 649)
        Me.MD_Mod4Value1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod4Value1.Name = "MD_Mod4Value1"
        Me.MD_Mod4Value1.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod4Value1.TabIndex = 2274
        Me.MD_Mod4Value1.Text = "+100 %"
        Me.MD_Mod4Value1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod4Name1
        '
        Me.MD_Mod4Name1.AutoEllipsis = True
        Me.MD_Mod4Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod4Name1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod4Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod4Name1.Location = New System.Drawing.Point(1322, 649)
    End Sub

End Class
