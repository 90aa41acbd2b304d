Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart18()
        Me.MD_Mod4Value2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Mod4Name2.AutoEllipsis = True
        Me.MD_Mod4Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod4Name2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod4Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod4Name2.Location = New System.Drawing.Point(883, 460)
        Me.MD_Mod4Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod4Name2.Name = "MD_Mod4Name2"
        Me.MD_Mod4Name2.Size = New System.Drawing.Size(134, 15)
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
        Me.MD_Mod7Value2.Location = New System.Drawing.Point(1017, 445)
        Me.MD_Mod7Value2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod7Value2.Name = "MD_Mod7Value2"
        Me.MD_Mod7Value2.Size = New System.Drawing.Size(50, 15)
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
        Me.MD_Mod7Name2.Location = New System.Drawing.Point(1067, 445)
        Me.MD_Mod7Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod7Name2.Name = "MD_Mod7Name2"
        Me.MD_Mod7Name2.Size = New System.Drawing.Size(134, 15)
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
        Me.MD_Mod3Value2.Location = New System.Drawing.Point(833, 445)
        Me.MD_Mod3Value2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod3Value2.Name = "MD_Mod3Value2"
        Me.MD_Mod3Value2.Size = New System.Drawing.Size(50, 15)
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
        Me.MD_Mod3Name2.Location = New System.Drawing.Point(883, 445)
        Me.MD_Mod3Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod3Name2.Name = "MD_Mod3Name2"
        Me.MD_Mod3Name2.Size = New System.Drawing.Size(134, 15)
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
        Me.MD_Mod6Value2.Location = New System.Drawing.Point(1017, 430)
        Me.MD_Mod6Value2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod6Value2.Name = "MD_Mod6Value2"
        Me.MD_Mod6Value2.Size = New System.Drawing.Size(50, 15)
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
        Me.MD_Mod6Name2.Location = New System.Drawing.Point(1067, 430)
        Me.MD_Mod6Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod6Name2.Name = "MD_Mod6Name2"
        Me.MD_Mod6Name2.Size = New System.Drawing.Size(134, 15)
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
        Me.MD_Mod2Value2.Location = New System.Drawing.Point(833, 430)
        Me.MD_Mod2Value2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod2Value2.Name = "MD_Mod2Value2"
        Me.MD_Mod2Value2.Size = New System.Drawing.Size(50, 15)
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
        Me.MD_Mod2Name2.Location = New System.Drawing.Point(883, 430)
        Me.MD_Mod2Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod2Name2.Name = "MD_Mod2Name2"
        Me.MD_Mod2Name2.Size = New System.Drawing.Size(134, 15)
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
        Me.MD_Mod5Value2.Location = New System.Drawing.Point(1017, 415)
        Me.MD_Mod5Value2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod5Value2.Name = "MD_Mod5Value2"
        Me.MD_Mod5Value2.Size = New System.Drawing.Size(50, 15)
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
        Me.MD_Mod5Name2.Location = New System.Drawing.Point(1067, 415)
        Me.MD_Mod5Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod5Name2.Name = "MD_Mod5Name2"
        Me.MD_Mod5Name2.Size = New System.Drawing.Size(134, 15)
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
        Me.MD_Mod1Value2.Location = New System.Drawing.Point(833, 415)
        Me.MD_Mod1Value2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod1Value2.Name = "MD_Mod1Value2"
        Me.MD_Mod1Value2.Size = New System.Drawing.Size(50, 15)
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
        Me.MD_Mod1Name2.Location = New System.Drawing.Point(883, 415)
        Me.MD_Mod1Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod1Name2.Name = "MD_Mod1Name2"
        Me.MD_Mod1Name2.Size = New System.Drawing.Size(134, 15)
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
        Me.MD_EEQuality2.Location = New System.Drawing.Point(708, 435)
        Me.MD_EEQuality2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEQuality2.Name = "MD_EEQuality2"
        Me.MD_EEQuality2.Size = New System.Drawing.Size(117, 20)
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
        Me.MD_EELevel2.Location = New System.Drawing.Point(748, 455)
        Me.MD_EELevel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EELevel2.Name = "MD_EELevel2"
        Me.MD_EELevel2.Size = New System.Drawing.Size(77, 20)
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
        Me.MD_EEBlueprint2.Location = New System.Drawing.Point(525, 455)
        Me.MD_EEBlueprint2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEBlueprint2.Name = "MD_EEBlueprint2"
        Me.MD_EEBlueprint2.Size = New System.Drawing.Size(226, 20)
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
        Me.MD_EEEngineer2.Location = New System.Drawing.Point(525, 435)
        Me.MD_EEEngineer2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEEngineer2.Name = "MD_EEEngineer2"
        Me.MD_EEEngineer2.Size = New System.Drawing.Size(183, 20)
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
        Me.MD_EEName2.Location = New System.Drawing.Point(525, 415)
        Me.MD_EEName2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEName2.Name = "MD_EEName2"
        Me.MD_EEName2.Size = New System.Drawing.Size(300, 20)
        Me.MD_EEName2.TabIndex = 2287
        Me.MD_EEName2.Text = "EXPERIMENTAL EFFECT NAME"
        Me.MD_EEName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_PIC_Type2
        '
        Me.MD_PIC_Type2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_PIC_Type2.Location = New System.Drawing.Point(478, 415)
        Me.MD_PIC_Type2.Name = "MD_PIC_Type2"
        Me.MD_PIC_Type2.Size = New System.Drawing.Size(40, 30)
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
        Me.MD_Health2.Location = New System.Drawing.Point(401, 415)
        Me.MD_Health2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Health2.Name = "MD_Health2"
        Me.MD_Health2.Size = New System.Drawing.Size(70, 20)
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
        Me.MD_Active2.Location = New System.Drawing.Point(316, 455)
        Me.MD_Active2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Active2.Name = "MD_Active2"
        Me.MD_Active2.Size = New System.Drawing.Size(155, 20)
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
        Me.MD_Priority2.Location = New System.Drawing.Point(316, 435)
        Me.MD_Priority2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Priority2.Name = "MD_Priority2"
        Me.MD_Priority2.Size = New System.Drawing.Size(155, 20)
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
        Me.MD_Storage2.Location = New System.Drawing.Point(161, 455)
        Me.MD_Storage2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Storage2.Name = "MD_Storage2"
        Me.MD_Storage2.Size = New System.Drawing.Size(155, 20)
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
        Me.MD_Mag2.Location = New System.Drawing.Point(161, 435)
        Me.MD_Mag2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mag2.Name = "MD_Mag2"
        Me.MD_Mag2.Size = New System.Drawing.Size(155, 20)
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
        Me.MD_Name2.Location = New System.Drawing.Point(161, 415)
        Me.MD_Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name2.Name = "MD_Name2"
        Me.MD_Name2.Size = New System.Drawing.Size(240, 20)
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
        Me.MD_Type2.Location = New System.Drawing.Point(11, 415)
        Me.MD_Type2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Type2.Name = "MD_Type2"
        Me.MD_Type2.Size = New System.Drawing.Size(142, 60)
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
        Me.MD_Back2.Location = New System.Drawing.Point(161, 415)
        Me.MD_Back2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Back2.Name = "MD_Back2"
        Me.MD_Back2.Size = New System.Drawing.Size(1040, 60)
        Me.MD_Back2.TabIndex = 2278
        Me.MD_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SB_Modules
        '
        Me.SB_Modules.LargeChange = 1
        Me.SB_Modules.Location = New System.Drawing.Point(1205, 349)
        Me.SB_Modules.Name = "SB_Modules"
        Me.SB_Modules.Size = New System.Drawing.Size(17, 258)
        Me.SB_Modules.TabIndex = 2277
        '
        'MD_Mod8Value1
        '
        Me.MD_Mod8Value1.AutoEllipsis = True
        Me.MD_Mod8Value1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod8Value1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod8Value1.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod8Value1.Location = New System.Drawing.Point(1017, 394)
        Me.MD_Mod8Value1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod8Value1.Name = "MD_Mod8Value1"
        Me.MD_Mod8Value1.Size = New System.Drawing.Size(50, 15)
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
        Me.MD_Mod8Name1.Location = New System.Drawing.Point(1067, 394)
        Me.MD_Mod8Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod8Name1.Name = "MD_Mod8Name1"
        Me.MD_Mod8Name1.Size = New System.Drawing.Size(134, 15)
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
        Me.MD_Mod4Value1.Location = New System.Drawing.Point(833, 394)
        Me.MD_Mod4Value1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod4Value1.Name = "MD_Mod4Value1"
        Me.MD_Mod4Value1.Size = New System.Drawing.Size(50, 15)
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
        Me.MD_Mod4Name1.Location = New System.Drawing.Point(883, 394)
        Me.MD_Mod4Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod4Name1.Name = "MD_Mod4Name1"
        Me.MD_Mod4Name1.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod4Name1.TabIndex = 2273
        Me.MD_Mod4Name1.Text = "DamagePerSecond"
        Me.MD_Mod4Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod7Value1
        '
        Me.MD_Mod7Value1.AutoEllipsis = True
        Me.MD_Mod7Value1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod7Value1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod7Value1.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod7Value1.Location = New System.Drawing.Point(1017, 379)
        Me.MD_Mod7Value1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod7Value1.Name = "MD_Mod7Value1"
        Me.MD_Mod7Value1.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod7Value1.TabIndex = 2272
        Me.MD_Mod7Value1.Text = "+100 %"
        Me.MD_Mod7Value1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod7Name1
        '
        Me.MD_Mod7Name1.AutoEllipsis = True
        Me.MD_Mod7Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod7Name1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod7Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod7Name1.Location = New System.Drawing.Point(1067, 379)
        Me.MD_Mod7Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod7Name1.Name = "MD_Mod7Name1"
        Me.MD_Mod7Name1.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod7Name1.TabIndex = 2271
        Me.MD_Mod7Name1.Text = "DamagePerSecond"
        Me.MD_Mod7Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod3Value1
        '
        Me.MD_Mod3Value1.AutoEllipsis = True
        Me.MD_Mod3Value1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod3Value1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod3Value1.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod3Value1.Location = New System.Drawing.Point(833, 379)
        Me.MD_Mod3Value1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod3Value1.Name = "MD_Mod3Value1"
        Me.MD_Mod3Value1.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod3Value1.TabIndex = 2270
        Me.MD_Mod3Value1.Text = "+100 %"
        Me.MD_Mod3Value1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod3Name1
        '
        Me.MD_Mod3Name1.AutoEllipsis = True
        Me.MD_Mod3Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod3Name1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod3Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod3Name1.Location = New System.Drawing.Point(883, 379)
        Me.MD_Mod3Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod3Name1.Name = "MD_Mod3Name1"
        Me.MD_Mod3Name1.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod3Name1.TabIndex = 2269
        Me.MD_Mod3Name1.Text = "DISTRIBUTER DRAW"
        Me.MD_Mod3Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod6Value1
        '
        Me.MD_Mod6Value1.AutoEllipsis = True
        Me.MD_Mod6Value1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod6Value1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod6Value1.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod6Value1.Location = New System.Drawing.Point(1017, 364)
        Me.MD_Mod6Value1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod6Value1.Name = "MD_Mod6Value1"
        Me.MD_Mod6Value1.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod6Value1.TabIndex = 2268
        Me.MD_Mod6Value1.Text = "+100 %"
        Me.MD_Mod6Value1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod6Name1
        '
        Me.MD_Mod6Name1.AutoEllipsis = True
        Me.MD_Mod6Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod6Name1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod6Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod6Name1.Location = New System.Drawing.Point(1067, 364)
        Me.MD_Mod6Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod6Name1.Name = "MD_Mod6Name1"
        Me.MD_Mod6Name1.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod6Name1.TabIndex = 2267
        Me.MD_Mod6Name1.Text = "DamagePerSecond"
        Me.MD_Mod6Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod2Value1
        '
        Me.MD_Mod2Value1.AutoEllipsis = True
        Me.MD_Mod2Value1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod2Value1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod2Value1.ForeColor = System.Drawing.Color.LawnGreen
        Me.MD_Mod2Value1.Location = New System.Drawing.Point(833, 364)
        Me.MD_Mod2Value1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod2Value1.Name = "MD_Mod2Value1"
        Me.MD_Mod2Value1.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod2Value1.TabIndex = 2266
        Me.MD_Mod2Value1.Text = "+100 %"
        Me.MD_Mod2Value1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod2Name1
        '
        Me.MD_Mod2Name1.AutoEllipsis = True
        Me.MD_Mod2Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod2Name1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod2Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod2Name1.Location = New System.Drawing.Point(883, 364)
        Me.MD_Mod2Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod2Name1.Name = "MD_Mod2Name1"
        Me.MD_Mod2Name1.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod2Name1.TabIndex = 2265
        Me.MD_Mod2Name1.Text = "AMMO CLIP SIZE"
        Me.MD_Mod2Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod5Value1
        '
        Me.MD_Mod5Value1.AutoEllipsis = True
        Me.MD_Mod5Value1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod5Value1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod5Value1.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod5Value1.Location = New System.Drawing.Point(1017, 349)
        Me.MD_Mod5Value1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod5Value1.Name = "MD_Mod5Value1"
        Me.MD_Mod5Value1.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod5Value1.TabIndex = 2264
        Me.MD_Mod5Value1.Text = "+100 %"
        Me.MD_Mod5Value1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod5Name1
        '
        Me.MD_Mod5Name1.AutoEllipsis = True
        Me.MD_Mod5Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod5Name1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod5Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod5Name1.Location = New System.Drawing.Point(1067, 349)
        Me.MD_Mod5Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod5Name1.Name = "MD_Mod5Name1"
        Me.MD_Mod5Name1.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod5Name1.TabIndex = 2263
        Me.MD_Mod5Name1.Text = "DamagePerSecond"
        Me.MD_Mod5Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mod1Value1
        '
        Me.MD_Mod1Value1.AutoEllipsis = True
        Me.MD_Mod1Value1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod1Value1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod1Value1.ForeColor = System.Drawing.Color.Coral
        Me.MD_Mod1Value1.Location = New System.Drawing.Point(833, 349)
        Me.MD_Mod1Value1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod1Value1.Name = "MD_Mod1Value1"
        Me.MD_Mod1Value1.Size = New System.Drawing.Size(50, 15)
        Me.MD_Mod1Value1.TabIndex = 2262
        Me.MD_Mod1Value1.Text = "+100 %"
        Me.MD_Mod1Value1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Mod1Name1
        '
        Me.MD_Mod1Name1.AutoEllipsis = True
        Me.MD_Mod1Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mod1Name1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod1Name1.ForeColor = System.Drawing.Color.Aquamarine
        Me.MD_Mod1Name1.Location = New System.Drawing.Point(883, 349)
        Me.MD_Mod1Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mod1Name1.Name = "MD_Mod1Name1"
        Me.MD_Mod1Name1.Size = New System.Drawing.Size(134, 15)
        Me.MD_Mod1Name1.TabIndex = 2261
        Me.MD_Mod1Name1.Text = "DAMAGE PER SECOND"
        Me.MD_Mod1Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_EEQuality1
        '
        Me.MD_EEQuality1.AutoEllipsis = True
        Me.MD_EEQuality1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_EEQuality1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEQuality1.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EEQuality1.Location = New System.Drawing.Point(708, 369)
        Me.MD_EEQuality1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEQuality1.Name = "MD_EEQuality1"
        Me.MD_EEQuality1.Size = New System.Drawing.Size(117, 20)
        Me.MD_EEQuality1.TabIndex = 2260
        Me.MD_EEQuality1.Text = "QUALITY: 100%"
        Me.MD_EEQuality1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_EELevel1
        '
        Me.MD_EELevel1.AutoEllipsis = True
        Me.MD_EELevel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_EELevel1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EELevel1.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EELevel1.Location = New System.Drawing.Point(748, 389)
        Me.MD_EELevel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EELevel1.Name = "MD_EELevel1"
        Me.MD_EELevel1.Size = New System.Drawing.Size(77, 20)
        Me.MD_EELevel1.TabIndex = 2259
        Me.MD_EELevel1.Text = "LEVEL: 5"
        Me.MD_EELevel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_EEBlueprint1
        '
        Me.MD_EEBlueprint1.AutoEllipsis = True
        Me.MD_EEBlueprint1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_EEBlueprint1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEBlueprint1.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EEBlueprint1.Location = New System.Drawing.Point(525, 389)
        Me.MD_EEBlueprint1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEBlueprint1.Name = "MD_EEBlueprint1"
        Me.MD_EEBlueprint1.Size = New System.Drawing.Size(226, 20)
        Me.MD_EEBlueprint1.TabIndex = 2258
        Me.MD_EEBlueprint1.Text = "BLUEPRINT NAME"
        Me.MD_EEBlueprint1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_EEEngineer1
        '
        Me.MD_EEEngineer1.AutoEllipsis = True
        Me.MD_EEEngineer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_EEEngineer1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEEngineer1.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EEEngineer1.Location = New System.Drawing.Point(525, 369)
        Me.MD_EEEngineer1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEEngineer1.Name = "MD_EEEngineer1"
        Me.MD_EEEngineer1.Size = New System.Drawing.Size(183, 20)
        Me.MD_EEEngineer1.TabIndex = 2257
        Me.MD_EEEngineer1.Text = "ENGINEER NAME"
        Me.MD_EEEngineer1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_EEName1
        '
        Me.MD_EEName1.AutoEllipsis = True
        Me.MD_EEName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_EEName1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEName1.ForeColor = System.Drawing.Color.White
        Me.MD_EEName1.Location = New System.Drawing.Point(525, 349)
        Me.MD_EEName1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_EEName1.Name = "MD_EEName1"
        Me.MD_EEName1.Size = New System.Drawing.Size(300, 20)
        Me.MD_EEName1.TabIndex = 2256
        Me.MD_EEName1.Text = "EXPERIMENTAL EFFECT NAME"
        Me.MD_EEName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_PIC_Type1
        '
        Me.MD_PIC_Type1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_PIC_Type1.Location = New System.Drawing.Point(478, 349)
        Me.MD_PIC_Type1.Name = "MD_PIC_Type1"
        Me.MD_PIC_Type1.Size = New System.Drawing.Size(40, 30)
        Me.MD_PIC_Type1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_PIC_Type1.TabIndex = 2255
        Me.MD_PIC_Type1.TabStop = False
        '
        'MD_Health1
        '
        Me.MD_Health1.AutoEllipsis = True
        Me.MD_Health1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Health1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Health1.ForeColor = System.Drawing.Color.Red
        Me.MD_Health1.Location = New System.Drawing.Point(401, 349)
        Me.MD_Health1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Health1.Name = "MD_Health1"
        Me.MD_Health1.Size = New System.Drawing.Size(70, 20)
        Me.MD_Health1.TabIndex = 2254
        Me.MD_Health1.Text = "99,9 %"
        Me.MD_Health1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Active1
        '
        Me.MD_Active1.AutoEllipsis = True
        Me.MD_Active1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Active1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Active1.ForeColor = System.Drawing.Color.DarkSalmon
        Me.MD_Active1.Location = New System.Drawing.Point(316, 389)
        Me.MD_Active1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Active1.Name = "MD_Active1"
        Me.MD_Active1.Size = New System.Drawing.Size(155, 20)
        Me.MD_Active1.TabIndex = 2253
        Me.MD_Active1.Text = "ACTIVE"
        Me.MD_Active1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Priority1
        '
        Me.MD_Priority1.AutoEllipsis = True
        Me.MD_Priority1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Priority1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Priority1.ForeColor = System.Drawing.Color.GreenYellow
        Me.MD_Priority1.Location = New System.Drawing.Point(316, 369)
        Me.MD_Priority1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Priority1.Name = "MD_Priority1"
        Me.MD_Priority1.Size = New System.Drawing.Size(155, 20)
        Me.MD_Priority1.TabIndex = 2252
        Me.MD_Priority1.Text = "PRIORITY: X"
        Me.MD_Priority1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Storage1
        '
        Me.MD_Storage1.AutoEllipsis = True
        Me.MD_Storage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Storage1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Storage1.ForeColor = System.Drawing.Color.Silver
        Me.MD_Storage1.Location = New System.Drawing.Point(161, 389)
        Me.MD_Storage1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Storage1.Name = "MD_Storage1"
        Me.MD_Storage1.Size = New System.Drawing.Size(155, 20)
        Me.MD_Storage1.TabIndex = 2251
        Me.MD_Storage1.Text = "STORAGE: 00.000"
        Me.MD_Storage1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Mag1
        '
        Me.MD_Mag1.AutoEllipsis = True
        Me.MD_Mag1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Mag1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mag1.ForeColor = System.Drawing.Color.Silver
        Me.MD_Mag1.Location = New System.Drawing.Point(161, 369)
        Me.MD_Mag1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Mag1.Name = "MD_Mag1"
        Me.MD_Mag1.Size = New System.Drawing.Size(155, 20)
        Me.MD_Mag1.TabIndex = 2250
        Me.MD_Mag1.Text = "MAGAZINE: 0.000"
        Me.MD_Mag1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name1
        '
        Me.MD_Name1.AutoEllipsis = True
        Me.MD_Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Name1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name1.ForeColor = System.Drawing.Color.White
        Me.MD_Name1.Location = New System.Drawing.Point(161, 349)
        Me.MD_Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name1.Name = "MD_Name1"
        Me.MD_Name1.Size = New System.Drawing.Size(240, 20)
        Me.MD_Name1.TabIndex = 2249
        Me.MD_Name1.Text = "PLASMA POINT DEFENCE"
        Me.MD_Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Type1
        '
        Me.MD_Type1.AutoEllipsis = True
        Me.MD_Type1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Type1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Type1.ForeColor = System.Drawing.Color.Gold
        Me.MD_Type1.Location = New System.Drawing.Point(11, 349)
        Me.MD_Type1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Type1.Name = "MD_Type1"
        Me.MD_Type1.Size = New System.Drawing.Size(142, 60)
        Me.MD_Type1.TabIndex = 2248
        Me.MD_Type1.Text = "HARDPOINT"
        Me.MD_Type1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Back1
        '
        Me.MD_Back1.AutoEllipsis = True
        Me.MD_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Back1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Back1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Back1.Location = New System.Drawing.Point(161, 349)
        Me.MD_Back1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Back1.Name = "MD_Back1"
        Me.MD_Back1.Size = New System.Drawing.Size(1040, 60)
        Me.MD_Back1.TabIndex = 2247
        Me.MD_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ShipNameID
        '
        Me.Value_ShipNameID.AutoEllipsis = True
        Me.Value_ShipNameID.BackColor = System.Drawing.Color.Black
        Me.Value_ShipNameID.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipNameID.ForeColor = System.Drawing.Color.White
        Me.Value_ShipNameID.Location = New System.Drawing.Point(845, 14)
        Me.Value_ShipNameID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ShipNameID.Name = "Value_ShipNameID"
        Me.Value_ShipNameID.Size = New System.Drawing.Size(378, 20)
        Me.Value_ShipNameID.TabIndex = 2246
        Me.Value_ShipNameID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipNameID
        '
        Me.TXT_ShipNameID.AutoEllipsis = True
        Me.TXT_ShipNameID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipNameID.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipNameID.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipNameID.Location = New System.Drawing.Point(481, 14)
        Me.TXT_ShipNameID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ShipNameID.Name = "TXT_ShipNameID"
        Me.TXT_ShipNameID.Size = New System.Drawing.Size(364, 20)
        Me.TXT_ShipNameID.TabIndex = 2245
        Me.TXT_ShipNameID.Text = "SHIP NAME / IDENTIFICATION"
        Me.TXT_ShipNameID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label161
        '
        Me.Label161.AutoEllipsis = True
        Me.Label161.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label161.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.Black
        Me.Label161.Location = New System.Drawing.Point(481, 69)
        Me.Label161.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(742, 1)
        Me.Label161.TabIndex = 2244
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label175
        '
        Me.Label175.AutoEllipsis = True
        Me.Label175.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label175.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.ForeColor = System.Drawing.Color.Black
        Me.Label175.Location = New System.Drawing.Point(481, 34)
        Me.Label175.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(742, 1)
        Me.Label175.TabIndex = 2243
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ShipTypeName
        '
        Me.Value_ShipTypeName.AutoEllipsis = True
        Me.Value_ShipTypeName.BackColor = System.Drawing.Color.Black
        Me.Value_ShipTypeName.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipTypeName.ForeColor = System.Drawing.Color.White
        Me.Value_ShipTypeName.Location = New System.Drawing.Point(845, 49)
        Me.Value_ShipTypeName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ShipTypeName.Name = "Value_ShipTypeName"
        Me.Value_ShipTypeName.Size = New System.Drawing.Size(378, 20)
        Me.Value_ShipTypeName.TabIndex = 2242
        Me.Value_ShipTypeName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipTypeName
        '
        Me.TXT_ShipTypeName.AutoEllipsis = True
        Me.TXT_ShipTypeName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipTypeName.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipTypeName.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipTypeName.Location = New System.Drawing.Point(481, 49)
        Me.TXT_ShipTypeName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ShipTypeName.Name = "TXT_ShipTypeName"
        Me.TXT_ShipTypeName.Size = New System.Drawing.Size(364, 20)
        Me.TXT_ShipTypeName.TabIndex = 2241
        Me.TXT_ShipTypeName.Text = "SHIP TYPE"
        Me.TXT_ShipTypeName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.AutoEllipsis = True
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(482, 279)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(742, 1)
        Me.Label33.TabIndex = 2240
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ShipValues
        '
        Me.Value_ShipValues.AutoEllipsis = True
        Me.Value_ShipValues.BackColor = System.Drawing.Color.Black
        Me.Value_ShipValues.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipValues.ForeColor = System.Drawing.Color.White
        Me.Value_ShipValues.Location = New System.Drawing.Point(846, 259)
        Me.Value_ShipValues.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ShipValues.Name = "Value_ShipValues"
        Me.Value_ShipValues.Size = New System.Drawing.Size(378, 20)
        Me.Value_ShipValues.TabIndex = 2239
        Me.Value_ShipValues.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipValues
        '
        Me.TXT_ShipValues.AutoEllipsis = True
        Me.TXT_ShipValues.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipValues.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipValues.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipValues.Location = New System.Drawing.Point(482, 259)
        Me.TXT_ShipValues.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ShipValues.Name = "TXT_ShipValues"
        Me.TXT_ShipValues.Size = New System.Drawing.Size(364, 20)
        Me.TXT_ShipValues.TabIndex = 2238
        Me.TXT_ShipValues.Text = "SHIP TOTAL VALUE / REBUY COST"
        Me.TXT_ShipValues.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.AutoEllipsis = True
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label61.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(482, 244)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(742, 1)
        Me.Label61.TabIndex = 2237
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ShipRanges
        '
        Me.Value_ShipRanges.AutoEllipsis = True
        Me.Value_ShipRanges.BackColor = System.Drawing.Color.Black
        Me.Value_ShipRanges.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipRanges.ForeColor = System.Drawing.Color.White
        Me.Value_ShipRanges.Location = New System.Drawing.Point(846, 224)
        Me.Value_ShipRanges.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ShipRanges.Name = "Value_ShipRanges"
        Me.Value_ShipRanges.Size = New System.Drawing.Size(378, 20)
        Me.Value_ShipRanges.TabIndex = 2236
        Me.Value_ShipRanges.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipRanges
        '
        Me.TXT_ShipRanges.AutoEllipsis = True
        Me.TXT_ShipRanges.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipRanges.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipRanges.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipRanges.Location = New System.Drawing.Point(482, 224)
        Me.TXT_ShipRanges.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ShipRanges.Name = "TXT_ShipRanges"
        Me.TXT_ShipRanges.Size = New System.Drawing.Size(364, 20)
        Me.TXT_ShipRanges.TabIndex = 2235
        Me.TXT_ShipRanges.Text = "SHIP MINIMUM / MAXIMUM JUMP RANGE"
        Me.TXT_ShipRanges.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.AutoEllipsis = True
        Me.Label94.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label94.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(482, 209)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(742, 1)
        Me.Label94.TabIndex = 2234
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ShipFuel
        '
        Me.Value_ShipFuel.AutoEllipsis = True
        Me.Value_ShipFuel.BackColor = System.Drawing.Color.Black
        Me.Value_ShipFuel.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipFuel.ForeColor = System.Drawing.Color.White
        Me.Value_ShipFuel.Location = New System.Drawing.Point(846, 189)
        Me.Value_ShipFuel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ShipFuel.Name = "Value_ShipFuel"
        Me.Value_ShipFuel.Size = New System.Drawing.Size(378, 20)
        Me.Value_ShipFuel.TabIndex = 2233
        Me.Value_ShipFuel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipFuel
        '
        Me.TXT_ShipFuel.AutoEllipsis = True
        Me.TXT_ShipFuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipFuel.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipFuel.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipFuel.Location = New System.Drawing.Point(482, 189)
        Me.TXT_ShipFuel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ShipFuel.Name = "TXT_ShipFuel"
        Me.TXT_ShipFuel.Size = New System.Drawing.Size(364, 20)
        Me.TXT_ShipFuel.TabIndex = 2232
        Me.TXT_ShipFuel.Text = "SHIP FUEL STORAGE CAPACITY"
        Me.TXT_ShipFuel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ShipMass
        '
        Me.Value_ShipMass.AutoEllipsis = True
        Me.Value_ShipMass.BackColor = System.Drawing.Color.Black
        Me.Value_ShipMass.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipMass.ForeColor = System.Drawing.Color.White
        Me.Value_ShipMass.Location = New System.Drawing.Point(846, 84)
        Me.Value_ShipMass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ShipMass.Name = "Value_ShipMass"
        Me.Value_ShipMass.Size = New System.Drawing.Size(378, 20)
        Me.Value_ShipMass.TabIndex = 2231
        Me.Value_ShipMass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipMass
        '
        Me.TXT_ShipMass.AutoEllipsis = True
        Me.TXT_ShipMass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipMass.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipMass.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipMass.Location = New System.Drawing.Point(482, 84)
        Me.TXT_ShipMass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ShipMass.Name = "TXT_ShipMass"
        Me.TXT_ShipMass.Size = New System.Drawing.Size(364, 20)
        Me.TXT_ShipMass.TabIndex = 2230
        Me.TXT_ShipMass.Text = "SHIP MASS"
        Me.TXT_ShipMass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label142
        '
        Me.Label142.AutoEllipsis = True
        Me.Label142.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label142.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.Location = New System.Drawing.Point(482, 174)
        Me.Label142.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(742, 1)
        Me.Label142.TabIndex = 2229
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label148
        '
        Me.Label148.AutoEllipsis = True
        Me.Label148.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label148.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(482, 139)
        Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(742, 1)
        Me.Label148.TabIndex = 2228
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ShipCargo
        '
        Me.Value_ShipCargo.AutoEllipsis = True
        Me.Value_ShipCargo.BackColor = System.Drawing.Color.Black
        Me.Value_ShipCargo.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipCargo.ForeColor = System.Drawing.Color.White
        Me.Value_ShipCargo.Location = New System.Drawing.Point(846, 154)

    End Sub

End Class
