Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.    
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart16()
        Me.MD_Mod4Name1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod4Name1.Name = "MD_Mod4Name1"
        Me.MD_Mod4Name1.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod7Value1.Location = New System.Drawing.Point(1522, 626)
        Me.MD_Mod7Value1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod7Value1.Name = "MD_Mod7Value1"
        Me.MD_Mod7Value1.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod7Name1.Location = New System.Drawing.Point(1598, 626)
        Me.MD_Mod7Name1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod7Name1.Name = "MD_Mod7Name1"
        Me.MD_Mod7Name1.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod3Value1.Location = New System.Drawing.Point(1246, 626)
        Me.MD_Mod3Value1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod3Value1.Name = "MD_Mod3Value1"
        Me.MD_Mod3Value1.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod3Name1.Location = New System.Drawing.Point(1322, 626)
        Me.MD_Mod3Name1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod3Name1.Name = "MD_Mod3Name1"
        Me.MD_Mod3Name1.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod6Value1.Location = New System.Drawing.Point(1522, 603)
        Me.MD_Mod6Value1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod6Value1.Name = "MD_Mod6Value1"
        Me.MD_Mod6Value1.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod6Name1.Location = New System.Drawing.Point(1598, 603)
        Me.MD_Mod6Name1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod6Name1.Name = "MD_Mod6Name1"
        Me.MD_Mod6Name1.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod2Value1.Location = New System.Drawing.Point(1246, 603)
        Me.MD_Mod2Value1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod2Value1.Name = "MD_Mod2Value1"
        Me.MD_Mod2Value1.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod2Name1.Location = New System.Drawing.Point(1322, 603)
        Me.MD_Mod2Name1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod2Name1.Name = "MD_Mod2Name1"
        Me.MD_Mod2Name1.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod5Value1.Location = New System.Drawing.Point(1522, 580)
        Me.MD_Mod5Value1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod5Value1.Name = "MD_Mod5Value1"
        Me.MD_Mod5Value1.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod5Name1.Location = New System.Drawing.Point(1598, 580)
        Me.MD_Mod5Name1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod5Name1.Name = "MD_Mod5Name1"
        Me.MD_Mod5Name1.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_Mod1Value1.Location = New System.Drawing.Point(1246, 580)
        Me.MD_Mod1Value1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod1Value1.Name = "MD_Mod1Value1"
        Me.MD_Mod1Value1.Size = New System.Drawing.Size(75, 23)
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
        Me.MD_Mod1Name1.Location = New System.Drawing.Point(1322, 580)
        Me.MD_Mod1Name1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod1Name1.Name = "MD_Mod1Name1"
        Me.MD_Mod1Name1.Size = New System.Drawing.Size(201, 23)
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
        Me.MD_EEQuality1.Location = New System.Drawing.Point(1059, 611)
        Me.MD_EEQuality1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEQuality1.Name = "MD_EEQuality1"
        Me.MD_EEQuality1.Size = New System.Drawing.Size(176, 31)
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
        Me.MD_EELevel1.Location = New System.Drawing.Point(1119, 642)
        Me.MD_EELevel1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EELevel1.Name = "MD_EELevel1"
        Me.MD_EELevel1.Size = New System.Drawing.Size(116, 31)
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
        Me.MD_EEBlueprint1.Location = New System.Drawing.Point(784, 642)
        Me.MD_EEBlueprint1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEBlueprint1.Name = "MD_EEBlueprint1"
        Me.MD_EEBlueprint1.Size = New System.Drawing.Size(339, 31)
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
        Me.MD_EEEngineer1.Location = New System.Drawing.Point(784, 611)
        Me.MD_EEEngineer1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEEngineer1.Name = "MD_EEEngineer1"
        Me.MD_EEEngineer1.Size = New System.Drawing.Size(274, 31)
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
        Me.MD_EEName1.Location = New System.Drawing.Point(784, 580)
        Me.MD_EEName1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEName1.Name = "MD_EEName1"
        Me.MD_EEName1.Size = New System.Drawing.Size(450, 31)
        Me.MD_EEName1.TabIndex = 2256
        Me.MD_EEName1.Text = "EXPERIMENTAL EFFECT NAME"
        Me.MD_EEName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_PIC_Type1
        '
        Me.MD_PIC_Type1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_PIC_Type1.Location = New System.Drawing.Point(714, 580)
        Me.MD_PIC_Type1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MD_PIC_Type1.Name = "MD_PIC_Type1"
        Me.MD_PIC_Type1.Size = New System.Drawing.Size(60, 46)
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
        Me.MD_Health1.Location = New System.Drawing.Point(598, 580)
        Me.MD_Health1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Health1.Name = "MD_Health1"
        Me.MD_Health1.Size = New System.Drawing.Size(105, 31)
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
        Me.MD_Active1.Location = New System.Drawing.Point(471, 642)
        Me.MD_Active1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Active1.Name = "MD_Active1"
        Me.MD_Active1.Size = New System.Drawing.Size(232, 31)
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
        Me.MD_Priority1.Location = New System.Drawing.Point(471, 611)
        Me.MD_Priority1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Priority1.Name = "MD_Priority1"
        Me.MD_Priority1.Size = New System.Drawing.Size(232, 31)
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
        Me.MD_Storage1.Location = New System.Drawing.Point(238, 642)
        Me.MD_Storage1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Storage1.Name = "MD_Storage1"
        Me.MD_Storage1.Size = New System.Drawing.Size(232, 31)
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
        Me.MD_Mag1.Location = New System.Drawing.Point(238, 611)
        Me.MD_Mag1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mag1.Name = "MD_Mag1"
        Me.MD_Mag1.Size = New System.Drawing.Size(232, 31)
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
        Me.MD_Name1.Location = New System.Drawing.Point(238, 580)
        Me.MD_Name1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Name1.Name = "MD_Name1"
        Me.MD_Name1.Size = New System.Drawing.Size(360, 31)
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
        Me.MD_Type1.Location = New System.Drawing.Point(14, 580)
        Me.MD_Type1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Type1.Name = "MD_Type1"
        Me.MD_Type1.Size = New System.Drawing.Size(213, 92)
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
        Me.MD_Back1.Location = New System.Drawing.Point(238, 580)
        Me.MD_Back1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Back1.Name = "MD_Back1"
        Me.MD_Back1.Size = New System.Drawing.Size(1560, 92)
        Me.MD_Back1.TabIndex = 2247
        Me.MD_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ShipNameID
        '
        Me.Value_ShipNameID.AutoEllipsis = True
        Me.Value_ShipNameID.BackColor = System.Drawing.Color.Black
        Me.Value_ShipNameID.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipNameID.ForeColor = System.Drawing.Color.White
        Me.Value_ShipNameID.Location = New System.Drawing.Point(1264, 65)
        Me.Value_ShipNameID.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ShipNameID.Name = "Value_ShipNameID"
        Me.Value_ShipNameID.Size = New System.Drawing.Size(568, 31)
        Me.Value_ShipNameID.TabIndex = 2246
        Me.Value_ShipNameID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipNameID
        '
        Me.TXT_ShipNameID.AutoEllipsis = True
        Me.TXT_ShipNameID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipNameID.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipNameID.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipNameID.Location = New System.Drawing.Point(718, 65)
        Me.TXT_ShipNameID.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ShipNameID.Name = "TXT_ShipNameID"
        Me.TXT_ShipNameID.Size = New System.Drawing.Size(546, 31)
        Me.TXT_ShipNameID.TabIndex = 2245
        Me.TXT_ShipNameID.Text = "SHIP NAME / IDENTIFICATION"
        Me.TXT_ShipNameID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(718, 149)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1113, 2)
        Me.Label1.TabIndex = 2244
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label175
        '
        Me.Label175.AutoEllipsis = True
        Me.Label175.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label175.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.ForeColor = System.Drawing.Color.Black
        Me.Label175.Location = New System.Drawing.Point(718, 95)
        Me.Label175.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(1113, 2)
        Me.Label175.TabIndex = 2243
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ShipTypeName
        '
        Me.Value_ShipTypeName.AutoEllipsis = True
        Me.Value_ShipTypeName.BackColor = System.Drawing.Color.Black
        Me.Value_ShipTypeName.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipTypeName.ForeColor = System.Drawing.Color.White
        Me.Value_ShipTypeName.Location = New System.Drawing.Point(1264, 118)
        Me.Value_ShipTypeName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ShipTypeName.Name = "Value_ShipTypeName"
        Me.Value_ShipTypeName.Size = New System.Drawing.Size(568, 31)
        Me.Value_ShipTypeName.TabIndex = 2242
        Me.Value_ShipTypeName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipTypeName
        '
        Me.TXT_ShipTypeName.AutoEllipsis = True
        Me.TXT_ShipTypeName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipTypeName.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipTypeName.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipTypeName.Location = New System.Drawing.Point(718, 118)
        Me.TXT_ShipTypeName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ShipTypeName.Name = "TXT_ShipTypeName"
        Me.TXT_ShipTypeName.Size = New System.Drawing.Size(546, 31)
        Me.TXT_ShipTypeName.TabIndex = 2241
        Me.TXT_ShipTypeName.Text = "SHIP TYPE"
        Me.TXT_ShipTypeName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(720, 472)
        Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(1113, 2)
        Me.Label8.TabIndex = 2240
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ShipValues
        '
        Me.Value_ShipValues.AutoEllipsis = True
        Me.Value_ShipValues.BackColor = System.Drawing.Color.Black
        Me.Value_ShipValues.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipValues.ForeColor = System.Drawing.Color.White
        Me.Value_ShipValues.Location = New System.Drawing.Point(1266, 442)
        Me.Value_ShipValues.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ShipValues.Name = "Value_ShipValues"
        Me.Value_ShipValues.Size = New System.Drawing.Size(568, 31)
        Me.Value_ShipValues.TabIndex = 2239
        Me.Value_ShipValues.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipValues
        '
        Me.TXT_ShipValues.AutoEllipsis = True
        Me.TXT_ShipValues.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipValues.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipValues.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipValues.Location = New System.Drawing.Point(720, 442)
        Me.TXT_ShipValues.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ShipValues.Name = "TXT_ShipValues"
        Me.TXT_ShipValues.Size = New System.Drawing.Size(546, 31)
        Me.TXT_ShipValues.TabIndex = 2238
        Me.TXT_ShipValues.Text = "SHIP TOTAL VALUE / REBUY COST"
        Me.TXT_ShipValues.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(720, 418)
        Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(1113, 2)
        Me.Label10.TabIndex = 2237
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ShipRanges
        '
        Me.Value_ShipRanges.AutoEllipsis = True
        Me.Value_ShipRanges.BackColor = System.Drawing.Color.Black
        Me.Value_ShipRanges.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipRanges.ForeColor = System.Drawing.Color.White
        Me.Value_ShipRanges.Location = New System.Drawing.Point(1266, 388)
        Me.Value_ShipRanges.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ShipRanges.Name = "Value_ShipRanges"
        Me.Value_ShipRanges.Size = New System.Drawing.Size(568, 31)
        Me.Value_ShipRanges.TabIndex = 2236
        Me.Value_ShipRanges.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipRanges
        '
        Me.TXT_ShipRanges.AutoEllipsis = True
        Me.TXT_ShipRanges.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipRanges.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipRanges.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipRanges.Location = New System.Drawing.Point(720, 388)
        Me.TXT_ShipRanges.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ShipRanges.Name = "TXT_ShipRanges"
        Me.TXT_ShipRanges.Size = New System.Drawing.Size(546, 31)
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
        Me.Label94.Location = New System.Drawing.Point(720, 365)
        Me.Label94.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(1113, 2)
        Me.Label94.TabIndex = 2234
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ShipFuel
        '
        Me.Value_ShipFuel.AutoEllipsis = True
        Me.Value_ShipFuel.BackColor = System.Drawing.Color.Black
        Me.Value_ShipFuel.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipFuel.ForeColor = System.Drawing.Color.White
        Me.Value_ShipFuel.Location = New System.Drawing.Point(1266, 334)
        Me.Value_ShipFuel.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ShipFuel.Name = "Value_ShipFuel"
        Me.Value_ShipFuel.Size = New System.Drawing.Size(568, 31)
        Me.Value_ShipFuel.TabIndex = 2233
        Me.Value_ShipFuel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipFuel
        '
        Me.TXT_ShipFuel.AutoEllipsis = True
        Me.TXT_ShipFuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipFuel.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipFuel.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipFuel.Location = New System.Drawing.Point(720, 334)
        Me.TXT_ShipFuel.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ShipFuel.Name = "TXT_ShipFuel"
        Me.TXT_ShipFuel.Size = New System.Drawing.Size(546, 31)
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
        Me.Value_ShipMass.Location = New System.Drawing.Point(1266, 172)
        Me.Value_ShipMass.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ShipMass.Name = "Value_ShipMass"
        Me.Value_ShipMass.Size = New System.Drawing.Size(568, 31)
        Me.Value_ShipMass.TabIndex = 2231
        Me.Value_ShipMass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipMass
        '
        Me.TXT_ShipMass.AutoEllipsis = True
        Me.TXT_ShipMass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipMass.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipMass.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipMass.Location = New System.Drawing.Point(720, 172)
        Me.TXT_ShipMass.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ShipMass.Name = "TXT_ShipMass"
        Me.TXT_ShipMass.Size = New System.Drawing.Size(546, 31)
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
        Me.Label142.Location = New System.Drawing.Point(720, 311)
        Me.Label142.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(1113, 2)
        Me.Label142.TabIndex = 2229
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label148
        '
        Me.Label148.AutoEllipsis = True
        Me.Label148.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label148.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(720, 257)
        Me.Label148.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(1113, 2)
        Me.Label148.TabIndex = 2228
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ShipCargo
        '
        Me.Value_ShipCargo.AutoEllipsis = True
        Me.Value_ShipCargo.BackColor = System.Drawing.Color.Black
        Me.Value_ShipCargo.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipCargo.ForeColor = System.Drawing.Color.White
        Me.Value_ShipCargo.Location = New System.Drawing.Point(1266, 280)
        Me.Value_ShipCargo.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ShipCargo.Name = "Value_ShipCargo"
        Me.Value_ShipCargo.Size = New System.Drawing.Size(568, 31)
        Me.Value_ShipCargo.TabIndex = 2227
        Me.Value_ShipCargo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label155
        '
        Me.Label155.AutoEllipsis = True
        Me.Label155.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label155.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.Location = New System.Drawing.Point(720, 203)
        Me.Label155.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(1113, 2)
        Me.Label155.TabIndex = 2226
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShipPic
        '
        Me.ShipPic.BackColor = System.Drawing.Color.Black
        Me.ShipPic.Location = New System.Drawing.Point(18, 65)
        Me.ShipPic.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ShipPic.Name = "ShipPic"
        Me.ShipPic.Size = New System.Drawing.Size(675, 409)
        Me.ShipPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ShipPic.TabIndex = 2224
        Me.ShipPic.TabStop = False
        '
        'TXT_ShipCargo
        '
        Me.TXT_ShipCargo.AutoEllipsis = True
        Me.TXT_ShipCargo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipCargo.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipCargo.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipCargo.Location = New System.Drawing.Point(720, 280)
        Me.TXT_ShipCargo.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ShipCargo.Name = "TXT_ShipCargo"
        Me.TXT_ShipCargo.Size = New System.Drawing.Size(546, 31)
        Me.TXT_ShipCargo.TabIndex = 2217
        Me.TXT_ShipCargo.Text = "SHIP CARGO CAPACITY"
        Me.TXT_ShipCargo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ShipPad
        '
        Me.Value_ShipPad.AutoEllipsis = True
        Me.Value_ShipPad.BackColor = System.Drawing.Color.Black
        Me.Value_ShipPad.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipPad.ForeColor = System.Drawing.Color.White
        Me.Value_ShipPad.Location = New System.Drawing.Point(1266, 226)
        Me.Value_ShipPad.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ShipPad.Name = "Value_ShipPad"
        Me.Value_ShipPad.Size = New System.Drawing.Size(568, 31)
        Me.Value_ShipPad.TabIndex = 2219
        Me.Value_ShipPad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipPad
        '
        Me.TXT_ShipPad.AutoEllipsis = True
        Me.TXT_ShipPad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipPad.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipPad.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipPad.Location = New System.Drawing.Point(720, 226)
        Me.TXT_ShipPad.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ShipPad.Name = "TXT_ShipPad"
        Me.TXT_ShipPad.Size = New System.Drawing.Size(546, 31)
        Me.TXT_ShipPad.TabIndex = 2218
        Me.TXT_ShipPad.Text = "SHIP MINIMUM PAD SIZE"
        Me.TXT_ShipPad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_Bounties
        '
        Me.FRM_Bounties.BackColor = System.Drawing.Color.Black
        Me.FRM_Bounties.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Bounties.Controls.Add(Me.Label12)
        Me.FRM_Bounties.Controls.Add(Me.BTN_BSystems)
        Me.FRM_Bounties.Controls.Add(Me.BTN_BTargets)
        Me.FRM_Bounties.Controls.Add(Me.BTN_BFactions)
        Me.FRM_Bounties.Controls.Add(Me.BountyTreeView)
        Me.FRM_Bounties.Controls.Add(Me.Label18)
        Me.FRM_Bounties.Controls.Add(Me.TXT_ActveBounties)
        Me.FRM_Bounties.Controls.Add(Me.Label180)
        Me.FRM_Bounties.Controls.Add(Me.Label183)
        Me.FRM_Bounties.Controls.Add(Me.Value_BountyProfit)
        Me.FRM_Bounties.Controls.Add(Me.TXT_BountyProfit)
        Me.FRM_Bounties.Controls.Add(Me.Label192)
        Me.FRM_Bounties.Controls.Add(Me.Label193)
        Me.FRM_Bounties.Controls.Add(Me.TXT_BountySummary)
        Me.FRM_Bounties.Controls.Add(Me.Label197)
        Me.FRM_Bounties.Controls.Add(Me.Value_TopBountyReward)
        Me.FRM_Bounties.Controls.Add(Me.Value_TotalBountiesClaimed)
        Me.FRM_Bounties.Controls.Add(Me.TXT_TotalBountiesClaimed)
        Me.FRM_Bounties.Controls.Add(Me.Value_ActiveBountyValue)
        Me.FRM_Bounties.Controls.Add(Me.TXT_ActiveBountyValue)
        Me.FRM_Bounties.Controls.Add(Me.TXT_TopBountyReward)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Delete13_WD2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Delete12_WD2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Delete8_WD2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Delete11_WD2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Delete7_WD2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Delete10_WD2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Delete6_WD2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Delete9_WD2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Delete5_WD2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Delete4_WD2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Delete3_WD2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_SetDest13)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_SetDest12)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_SetDest11)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_SetDest10)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_SetDest9)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_SetDest8)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_SetDest7)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_SetDest6)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_SetDest5)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_SetDest4)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_SetDest3)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_SetDest2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_SetDest1)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Delete2_WD2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Delete1_WD2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Distance13)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Reward13)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_FactionName13)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_System13)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Distance12)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Reward12)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_FactionName12)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_System12)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Distance11)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Reward11)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_FactionName11)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_System11)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Distance10)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Reward10)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_FactionName10)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_System10)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Distance9)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Reward9)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_FactionName9)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_System9)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Distance8)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Reward8)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_FactionName8)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_System8)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Distance7)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Reward7)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_FactionName7)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_System7)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Distance6)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Reward6)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_FactionName6)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_System6)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Distance5)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Reward5)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_FactionName5)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_System5)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Distance4)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Reward4)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_FactionName4)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_System4)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Distance3)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Reward3)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_FactionName3)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_System3)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Distance2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Reward2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_FactionName2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_System2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Distance1)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Reward1)
        Me.FRM_Bounties.Controls.Add(Me.SB_Bounties)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_FactionName1)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_System1)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Back13)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Back12)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Back11)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Back10)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Back9)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Back8)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Back7)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Back6)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Back5)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Back4)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Back3)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Back2)
        Me.FRM_Bounties.Controls.Add(Me.Bounties_Back1)
        Me.FRM_Bounties.ForeColor = System.Drawing.Color.White
        Me.FRM_Bounties.Location = New System.Drawing.Point(338, 62)
        Me.FRM_Bounties.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Bounties.Name = "FRM_Bounties"
        Me.FRM_Bounties.Size = New System.Drawing.Size(1847, 987)
        Me.FRM_Bounties.TabIndex = 2175
        Me.FRM_Bounties.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(1122, 391)
        Me.Label12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(702, 3)
        Me.Label12.TabIndex = 2321
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_BSystems
        '
        Me.BTN_BSystems.AutoEllipsis = True
        Me.BTN_BSystems.BackColor = System.Drawing.Color.Black
        Me.BTN_BSystems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_BSystems.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_BSystems.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BSystems.ForeColor = System.Drawing.Color.White
        Me.BTN_BSystems.Location = New System.Drawing.Point(1596, 348)
        Me.BTN_BSystems.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_BSystems.Name = "BTN_BSystems"
        Me.BTN_BSystems.Size = New System.Drawing.Size(227, 44)
        Me.BTN_BSystems.TabIndex = 2324
        Me.BTN_BSystems.Text = "SYSTEMS"
        Me.BTN_BSystems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_BTargets
        '
        Me.BTN_BTargets.AutoEllipsis = True
        Me.BTN_BTargets.BackColor = System.Drawing.Color.Black
        Me.BTN_BTargets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_BTargets.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_BTargets.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BTargets.ForeColor = System.Drawing.Color.White
        Me.BTN_BTargets.Location = New System.Drawing.Point(1359, 348)
        Me.BTN_BTargets.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_BTargets.Name = "BTN_BTargets"
        Me.BTN_BTargets.Size = New System.Drawing.Size(227, 44)
        Me.BTN_BTargets.TabIndex = 2323
        Me.BTN_BTargets.Text = "TARGETS"
        Me.BTN_BTargets.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_BFactions
        '
        Me.BTN_BFactions.AutoEllipsis = True
        Me.BTN_BFactions.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_BFactions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_BFactions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_BFactions.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BFactions.ForeColor = System.Drawing.Color.Black
        Me.BTN_BFactions.Location = New System.Drawing.Point(1122, 348)
        Me.BTN_BFactions.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_BFactions.Name = "BTN_BFactions"
        Me.BTN_BFactions.Size = New System.Drawing.Size(227, 44)
        Me.BTN_BFactions.TabIndex = 2322
        Me.BTN_BFactions.Text = "FACTIONS"
        Me.BTN_BFactions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BountyTreeView
        '
        Me.BountyTreeView.BackColor = System.Drawing.Color.Black
        Me.BountyTreeView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BountyTreeView.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BountyTreeView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BountyTreeView.HideSelection = False
        Me.BountyTreeView.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BountyTreeView.Location = New System.Drawing.Point(1122, 406)
        Me.BountyTreeView.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BountyTreeView.Name = "BountyTreeView"
        Me.BountyTreeView.Size = New System.Drawing.Size(701, 564)
        Me.BountyTreeView.TabIndex = 2114
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(18, 65)
        Me.Label18.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(1080, 3)
        Me.Label18.TabIndex = 2320
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_ActveBounties
        '
        Me.TXT_ActveBounties.AutoEllipsis = True
        Me.TXT_ActveBounties.BackColor = System.Drawing.Color.Black
        Me.TXT_ActveBounties.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_ActveBounties.ForeColor = System.Drawing.Color.White
        Me.TXT_ActveBounties.Location = New System.Drawing.Point(18, 15)
        Me.TXT_ActveBounties.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ActveBounties.Name = "TXT_ActveBounties"
        Me.TXT_ActveBounties.Size = New System.Drawing.Size(1080, 52)
        Me.TXT_ActveBounties.TabIndex = 2319
        Me.TXT_ActveBounties.Text = "ACTIVE BOUNTIES"
        Me.TXT_ActveBounties.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label180
        '
        Me.Label180.AutoEllipsis = True
        Me.Label180.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label180.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.Black
        Me.Label180.Location = New System.Drawing.Point(1124, 280)
        Me.Label180.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(702, 2)
        Me.Label180.TabIndex = 2314
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label183
        '
        Me.Label183.AutoEllipsis = True
        Me.Label183.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label183.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ForeColor = System.Drawing.Color.Black
        Me.Label183.Location = New System.Drawing.Point(1122, 226)
        Me.Label183.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(702, 2)
        Me.Label183.TabIndex = 2311
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_BountyProfit
        '
        Me.Value_BountyProfit.AutoEllipsis = True
        Me.Value_BountyProfit.BackColor = System.Drawing.Color.Black
        Me.Value_BountyProfit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_BountyProfit.ForeColor = System.Drawing.Color.White
        Me.Value_BountyProfit.Location = New System.Drawing.Point(1473, 142)
        Me.Value_BountyProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_BountyProfit.Name = "Value_BountyProfit"
        Me.Value_BountyProfit.Size = New System.Drawing.Size(351, 31)
        Me.Value_BountyProfit.TabIndex = 2310
        Me.Value_BountyProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_BountyProfit
        '
        Me.TXT_BountyProfit.AutoEllipsis = True
        Me.TXT_BountyProfit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BountyProfit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BountyProfit.ForeColor = System.Drawing.Color.Black
        Me.TXT_BountyProfit.Location = New System.Drawing.Point(1122, 142)
        Me.TXT_BountyProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BountyProfit.Name = "TXT_BountyProfit"
        Me.TXT_BountyProfit.Size = New System.Drawing.Size(351, 31)
        Me.TXT_BountyProfit.TabIndex = 2309
        Me.TXT_BountyProfit.Text = "BOUNTIES PROFIT"
        Me.TXT_BountyProfit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label192
        '
        Me.Label192.AutoEllipsis = True
        Me.Label192.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label192.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.ForeColor = System.Drawing.Color.Black
        Me.Label192.Location = New System.Drawing.Point(1122, 65)
        Me.Label192.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(702, 3)
        Me.Label192.TabIndex = 2306
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label193
        '
        Me.Label193.AutoEllipsis = True
        Me.Label193.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label193.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Black
        Me.Label193.Location = New System.Drawing.Point(1122, 118)
        Me.Label193.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(702, 2)

    End Sub

End Class
