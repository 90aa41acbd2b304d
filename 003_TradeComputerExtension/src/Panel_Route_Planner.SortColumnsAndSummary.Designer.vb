Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        '
        'SI_Avg6
        '
        Me.SI_Avg6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Avg6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Avg6.Location = New System.Drawing.Point(584, 906)
        Me.SI_Avg6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Avg6.Name = "SI_Avg6"
        Me.SI_Avg6.Size = New System.Drawing.Size(135, 31)
        Me.SI_Avg6.TabIndex = 1071
        Me.SI_Avg6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Select6
        '
        Me.SE_Select6.BackColor = System.Drawing.Color.Black
        Me.SE_Select6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SE_Select6.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SE_Select6.ForeColor = System.Drawing.Color.White
        Me.SE_Select6.Location = New System.Drawing.Point(1100, 906)
        Me.SE_Select6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Select6.Name = "SE_Select6"
        Me.SE_Select6.Size = New System.Drawing.Size(36, 30)
        Me.SE_Select6.TabIndex = 1066
        Me.SE_Select6.Text = "ü"
        Me.SE_Select6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SE_Stock6
        '
        Me.SE_Stock6.AutoEllipsis = True
        Me.SE_Stock6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Stock6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Stock6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Stock6.Location = New System.Drawing.Point(2163, 906)
        Me.SE_Stock6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Stock6.Name = "SE_Stock6"
        Me.SE_Stock6.Size = New System.Drawing.Size(135, 31)
        Me.SE_Stock6.TabIndex = 1067
        Me.SE_Stock6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SI_Stock6
        '
        Me.SI_Stock6.AutoEllipsis = True
        Me.SI_Stock6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Stock6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Stock6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Stock6.Location = New System.Drawing.Point(878, 906)
        Me.SI_Stock6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Stock6.Name = "SI_Stock6"
        Me.SI_Stock6.Size = New System.Drawing.Size(135, 31)
        Me.SI_Stock6.TabIndex = 1067
        Me.SI_Stock6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Balance6
        '
        Me.SE_Balance6.AutoEllipsis = True
        Me.SE_Balance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Balance6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Balance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Balance6.Location = New System.Drawing.Point(1767, 906)
        Me.SE_Balance6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Balance6.Name = "SE_Balance6"
        Me.SE_Balance6.Size = New System.Drawing.Size(120, 31)
        Me.SE_Balance6.TabIndex = 1070
        Me.SE_Balance6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Price6
        '
        Me.SE_Price6.AutoEllipsis = True
        Me.SE_Price6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Price6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Price6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Price6.Location = New System.Drawing.Point(1503, 906)
        Me.SE_Price6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Price6.Name = "SE_Price6"
        Me.SE_Price6.Size = New System.Drawing.Size(120, 31)
        Me.SE_Price6.TabIndex = 1068
        Me.SE_Price6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SI_Balance6
        '
        Me.SI_Balance6.AutoEllipsis = True
        Me.SI_Balance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Balance6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Balance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Balance6.Location = New System.Drawing.Point(730, 906)
        Me.SI_Balance6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Balance6.Name = "SI_Balance6"
        Me.SI_Balance6.Size = New System.Drawing.Size(135, 31)
        Me.SI_Balance6.TabIndex = 1070
        Me.SI_Balance6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sort_DataAge_Icon
        '
        Me.Sort_DataAge_Icon.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sort_DataAge_Icon.Font = New System.Drawing.Font("Wingdings 3", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sort_DataAge_Icon.ForeColor = System.Drawing.Color.Black
        Me.Sort_DataAge_Icon.Location = New System.Drawing.Point(2278, 75)
        Me.Sort_DataAge_Icon.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_DataAge_Icon.Name = "Sort_DataAge_Icon"
        Me.Sort_DataAge_Icon.Size = New System.Drawing.Size(30, 28)
        Me.Sort_DataAge_Icon.TabIndex = 1504
        Me.Sort_DataAge_Icon.Text = "q"
        Me.Sort_DataAge_Icon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SE_Avg5
        '
        Me.SE_Avg5.AutoEllipsis = True
        Me.SE_Avg5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Avg5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Avg5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Avg5.Location = New System.Drawing.Point(1635, 868)
        Me.SE_Avg5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Avg5.Name = "SE_Avg5"
        Me.SE_Avg5.Size = New System.Drawing.Size(120, 31)
        Me.SE_Avg5.TabIndex = 1065
        Me.SE_Avg5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SI_Price6
        '
        Me.SI_Price6.AutoEllipsis = True
        Me.SI_Price6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Price6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Price6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Price6.Location = New System.Drawing.Point(436, 906)
        Me.SI_Price6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Price6.Name = "SI_Price6"
        Me.SI_Price6.Size = New System.Drawing.Size(135, 31)
        Me.SI_Price6.TabIndex = 1068
        Me.SI_Price6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Avg4
        '
        Me.SE_Avg4.AutoEllipsis = True
        Me.SE_Avg4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Avg4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Avg4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Avg4.Location = New System.Drawing.Point(1635, 829)
        Me.SE_Avg4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Avg4.Name = "SE_Avg4"
        Me.SE_Avg4.Size = New System.Drawing.Size(120, 31)
        Me.SE_Avg4.TabIndex = 1064
        Me.SE_Avg4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TS_Security1
        '
        Me.TS_Security1.AutoEllipsis = True
        Me.TS_Security1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Security1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Security1.ForeColor = System.Drawing.Color.White
        Me.TS_Security1.Location = New System.Drawing.Point(1054, 118)
        Me.TS_Security1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Security1.Name = "TS_Security1"
        Me.TS_Security1.Size = New System.Drawing.Size(120, 31)
        Me.TS_Security1.TabIndex = 1492
        Me.TS_Security1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SE_Avg3
        '
        Me.SE_Avg3.AutoEllipsis = True
        Me.SE_Avg3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Avg3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Avg3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Avg3.Location = New System.Drawing.Point(1635, 791)
        Me.SE_Avg3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Avg3.Name = "SE_Avg3"
        Me.SE_Avg3.Size = New System.Drawing.Size(120, 31)
        Me.SE_Avg3.TabIndex = 1063
        Me.SE_Avg3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Avg2
        '
        Me.SE_Avg2.AutoEllipsis = True
        Me.SE_Avg2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Avg2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Avg2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Avg2.Location = New System.Drawing.Point(1635, 752)
        Me.SE_Avg2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Avg2.Name = "SE_Avg2"
        Me.SE_Avg2.Size = New System.Drawing.Size(120, 31)
        Me.SE_Avg2.TabIndex = 1062
        Me.SE_Avg2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TS_Security2
        '
        Me.TS_Security2.AutoEllipsis = True
        Me.TS_Security2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Security2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Security2.ForeColor = System.Drawing.Color.White
        Me.TS_Security2.Location = New System.Drawing.Point(1054, 165)
        Me.TS_Security2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Security2.Name = "TS_Security2"
        Me.TS_Security2.Size = New System.Drawing.Size(120, 31)
        Me.TS_Security2.TabIndex = 1493
        Me.TS_Security2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SE_Avg1
        '
        Me.SE_Avg1.AutoEllipsis = True
        Me.SE_Avg1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Avg1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Avg1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Avg1.Location = New System.Drawing.Point(1635, 714)
        Me.SE_Avg1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Avg1.Name = "SE_Avg1"
        Me.SE_Avg1.Size = New System.Drawing.Size(120, 31)
        Me.SE_Avg1.TabIndex = 1061
        Me.SE_Avg1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SI_Select6
        '
        Me.SI_Select6.BackColor = System.Drawing.Color.Black
        Me.SI_Select6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SI_Select6.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SI_Select6.ForeColor = System.Drawing.Color.White
        Me.SI_Select6.Location = New System.Drawing.Point(18, 906)
        Me.SI_Select6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Select6.Name = "SI_Select6"
        Me.SI_Select6.Size = New System.Drawing.Size(36, 30)
        Me.SI_Select6.TabIndex = 1066
        Me.SI_Select6.Text = "ü"
        Me.SI_Select6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Avg2
        '
        Me.TXT_Avg2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Avg2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Avg2.ForeColor = System.Drawing.Color.Black
        Me.TXT_Avg2.Location = New System.Drawing.Point(1635, 669)
        Me.TXT_Avg2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Avg2.Name = "TXT_Avg2"
        Me.TXT_Avg2.Size = New System.Drawing.Size(120, 31)
        Me.TXT_Avg2.TabIndex = 1060
        Me.TXT_Avg2.Text = "AVERAGE"
        Me.TXT_Avg2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Security3
        '
        Me.TS_Security3.AutoEllipsis = True
        Me.TS_Security3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Security3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Security3.ForeColor = System.Drawing.Color.White
        Me.TS_Security3.Location = New System.Drawing.Point(1054, 211)
        Me.TS_Security3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Security3.Name = "TS_Security3"
        Me.TS_Security3.Size = New System.Drawing.Size(120, 31)
        Me.TS_Security3.TabIndex = 1494
        Me.TS_Security3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SI_Avg5
        '
        Me.SI_Avg5.AutoEllipsis = True
        Me.SI_Avg5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Avg5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Avg5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Avg5.Location = New System.Drawing.Point(584, 868)
        Me.SI_Avg5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Avg5.Name = "SI_Avg5"
        Me.SI_Avg5.Size = New System.Drawing.Size(135, 31)
        Me.SI_Avg5.TabIndex = 1065
        Me.SI_Avg5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TS_Security4
        '
        Me.TS_Security4.AutoEllipsis = True
        Me.TS_Security4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Security4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Security4.ForeColor = System.Drawing.Color.White
        Me.TS_Security4.Location = New System.Drawing.Point(1054, 257)
        Me.TS_Security4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Security4.Name = "TS_Security4"
        Me.TS_Security4.Size = New System.Drawing.Size(120, 31)
        Me.TS_Security4.TabIndex = 1495
        Me.TS_Security4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SI_Avg4
        '
        Me.SI_Avg4.AutoEllipsis = True
        Me.SI_Avg4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Avg4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Avg4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Avg4.Location = New System.Drawing.Point(584, 829)
        Me.SI_Avg4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Avg4.Name = "SI_Avg4"
        Me.SI_Avg4.Size = New System.Drawing.Size(135, 31)
        Me.SI_Avg4.TabIndex = 1064
        Me.SI_Avg4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TS_Security5
        '
        Me.TS_Security5.AutoEllipsis = True
        Me.TS_Security5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Security5.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Security5.ForeColor = System.Drawing.Color.White
        Me.TS_Security5.Location = New System.Drawing.Point(1054, 303)
        Me.TS_Security5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Security5.Name = "TS_Security5"
        Me.TS_Security5.Size = New System.Drawing.Size(120, 31)
        Me.TS_Security5.TabIndex = 1496
        Me.TS_Security5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SI_Avg3
        '
        Me.SI_Avg3.AutoEllipsis = True
        Me.SI_Avg3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Avg3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Avg3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Avg3.Location = New System.Drawing.Point(584, 791)
        Me.SI_Avg3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Avg3.Name = "SI_Avg3"
        Me.SI_Avg3.Size = New System.Drawing.Size(135, 31)
        Me.SI_Avg3.TabIndex = 1063
        Me.SI_Avg3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TS_Security6
        '
        Me.TS_Security6.AutoEllipsis = True
        Me.TS_Security6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Security6.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Security6.ForeColor = System.Drawing.Color.White
        Me.TS_Security6.Location = New System.Drawing.Point(1054, 349)
        Me.TS_Security6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Security6.Name = "TS_Security6"
        Me.TS_Security6.Size = New System.Drawing.Size(120, 31)
        Me.TS_Security6.TabIndex = 1497
        Me.TS_Security6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SI_Avg2
        '
        Me.SI_Avg2.AutoEllipsis = True
        Me.SI_Avg2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Avg2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Avg2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Avg2.Location = New System.Drawing.Point(584, 752)
        Me.SI_Avg2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Avg2.Name = "SI_Avg2"
        Me.SI_Avg2.Size = New System.Drawing.Size(135, 31)
        Me.SI_Avg2.TabIndex = 1062
        Me.SI_Avg2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sort_Security_Icon
        '
        Me.Sort_Security_Icon.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sort_Security_Icon.Font = New System.Drawing.Font("Wingdings 3", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sort_Security_Icon.ForeColor = System.Drawing.Color.Black
        Me.Sort_Security_Icon.Location = New System.Drawing.Point(1144, 75)
        Me.Sort_Security_Icon.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_Security_Icon.Name = "Sort_Security_Icon"
        Me.Sort_Security_Icon.Size = New System.Drawing.Size(30, 28)
        Me.Sort_Security_Icon.TabIndex = 1503
        Me.Sort_Security_Icon.Text = "q"
        Me.Sort_Security_Icon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SI_Avg1
        '
        Me.SI_Avg1.AutoEllipsis = True
        Me.SI_Avg1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Avg1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Avg1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Avg1.Location = New System.Drawing.Point(584, 714)
        Me.SI_Avg1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Avg1.Name = "SI_Avg1"
        Me.SI_Avg1.Size = New System.Drawing.Size(135, 31)
        Me.SI_Avg1.TabIndex = 1061
        Me.SI_Avg1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TS_Security7
        '
        Me.TS_Security7.AutoEllipsis = True
        Me.TS_Security7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Security7.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Security7.ForeColor = System.Drawing.Color.White
        Me.TS_Security7.Location = New System.Drawing.Point(1054, 395)
        Me.TS_Security7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Security7.Name = "TS_Security7"
        Me.TS_Security7.Size = New System.Drawing.Size(120, 31)
        Me.TS_Security7.TabIndex = 1498
        Me.TS_Security7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Avg1
        '
        Me.TXT_Avg1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Avg1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Avg1.ForeColor = System.Drawing.Color.Black
        Me.TXT_Avg1.Location = New System.Drawing.Point(584, 669)
        Me.TXT_Avg1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Avg1.Name = "TXT_Avg1"
        Me.TXT_Avg1.Size = New System.Drawing.Size(135, 31)
        Me.TXT_Avg1.TabIndex = 1060
        Me.TXT_Avg1.Text = "AVERAGE"
        Me.TXT_Avg1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Security10
        '
        Me.TS_Security10.AutoEllipsis = True
        Me.TS_Security10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Security10.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Security10.ForeColor = System.Drawing.Color.White
        Me.TS_Security10.Location = New System.Drawing.Point(1054, 534)
        Me.TS_Security10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Security10.Name = "TS_Security10"
        Me.TS_Security10.Size = New System.Drawing.Size(120, 31)
        Me.TS_Security10.TabIndex = 1501
        Me.TS_Security10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Security8
        '
        Me.TS_Security8.AutoEllipsis = True
        Me.TS_Security8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Security8.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Security8.ForeColor = System.Drawing.Color.White
        Me.TS_Security8.Location = New System.Drawing.Point(1054, 442)
        Me.TS_Security8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Security8.Name = "TS_Security8"
        Me.TS_Security8.Size = New System.Drawing.Size(120, 31)
        Me.TS_Security8.TabIndex = 1499
        Me.TS_Security8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sort_Security
        '
        Me.Sort_Security.BackColor = System.Drawing.Color.Black
        Me.Sort_Security.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sort_Security.ForeColor = System.Drawing.Color.White
        Me.Sort_Security.Location = New System.Drawing.Point(1054, 74)
        Me.Sort_Security.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_Security.Name = "Sort_Security"
        Me.Sort_Security.Size = New System.Drawing.Size(120, 31)
        Me.Sort_Security.TabIndex = 1502
        Me.Sort_Security.Text = "SECURITY"
        Me.Sort_Security.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TS_Security9
        '
        Me.TS_Security9.AutoEllipsis = True
        Me.TS_Security9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Security9.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Security9.ForeColor = System.Drawing.Color.White
        Me.TS_Security9.Location = New System.Drawing.Point(1054, 488)
        Me.TS_Security9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Security9.Name = "TS_Security9"
        Me.TS_Security9.Size = New System.Drawing.Size(120, 31)
        Me.TS_Security9.TabIndex = 1500
        Me.TS_Security9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sort_Type_Icon
        '
        Me.Sort_Type_Icon.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sort_Type_Icon.Font = New System.Drawing.Font("Wingdings 3", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sort_Type_Icon.ForeColor = System.Drawing.Color.Black
        Me.Sort_Type_Icon.Location = New System.Drawing.Point(842, 75)
        Me.Sort_Type_Icon.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_Type_Icon.Name = "Sort_Type_Icon"
        Me.Sort_Type_Icon.Size = New System.Drawing.Size(30, 28)
        Me.Sort_Type_Icon.TabIndex = 1491
        Me.Sort_Type_Icon.Text = "q"
        Me.Sort_Type_Icon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Type10
        '
        Me.TS_Type10.AutoEllipsis = True
        Me.TS_Type10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Type10.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Type10.ForeColor = System.Drawing.Color.White
        Me.TS_Type10.Location = New System.Drawing.Point(616, 534)
        Me.TS_Type10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Type10.Name = "TS_Type10"
        Me.TS_Type10.Size = New System.Drawing.Size(255, 31)
        Me.TS_Type10.TabIndex = 1490
        Me.TS_Type10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Type9
        '
        Me.TS_Type9.AutoEllipsis = True
        Me.TS_Type9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Type9.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Type9.ForeColor = System.Drawing.Color.White
        Me.TS_Type9.Location = New System.Drawing.Point(616, 488)
        Me.TS_Type9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Type9.Name = "TS_Type9"
        Me.TS_Type9.Size = New System.Drawing.Size(255, 31)
        Me.TS_Type9.TabIndex = 1489
        Me.TS_Type9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sort_Type
        '
        Me.Sort_Type.BackColor = System.Drawing.Color.Black
        Me.Sort_Type.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sort_Type.ForeColor = System.Drawing.Color.White
        Me.Sort_Type.Location = New System.Drawing.Point(616, 74)
        Me.Sort_Type.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_Type.Name = "Sort_Type"
        Me.Sort_Type.Size = New System.Drawing.Size(255, 31)
        Me.Sort_Type.TabIndex = 1480
        Me.Sort_Type.Text = "STATION TYPE"
        Me.Sort_Type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TS_Type8
        '
        Me.TS_Type8.AutoEllipsis = True
        Me.TS_Type8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Type8.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Type8.ForeColor = System.Drawing.Color.White
        Me.TS_Type8.Location = New System.Drawing.Point(616, 442)
        Me.TS_Type8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Type8.Name = "TS_Type8"
        Me.TS_Type8.Size = New System.Drawing.Size(255, 31)
        Me.TS_Type8.TabIndex = 1488
        Me.TS_Type8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Type1
        '
        Me.TS_Type1.AutoEllipsis = True
        Me.TS_Type1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Type1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Type1.ForeColor = System.Drawing.Color.White
        Me.TS_Type1.Location = New System.Drawing.Point(616, 118)
        Me.TS_Type1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Type1.Name = "TS_Type1"
        Me.TS_Type1.Size = New System.Drawing.Size(255, 31)
        Me.TS_Type1.TabIndex = 1481
        Me.TS_Type1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Type7
        '
        Me.TS_Type7.AutoEllipsis = True
        Me.TS_Type7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Type7.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Type7.ForeColor = System.Drawing.Color.White
        Me.TS_Type7.Location = New System.Drawing.Point(616, 395)
        Me.TS_Type7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Type7.Name = "TS_Type7"
        Me.TS_Type7.Size = New System.Drawing.Size(255, 31)
        Me.TS_Type7.TabIndex = 1487
        Me.TS_Type7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Type2
        '
        Me.TS_Type2.AutoEllipsis = True
        Me.TS_Type2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Type2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Type2.ForeColor = System.Drawing.Color.White
        Me.TS_Type2.Location = New System.Drawing.Point(616, 165)
        Me.TS_Type2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Type2.Name = "TS_Type2"
        Me.TS_Type2.Size = New System.Drawing.Size(255, 31)
        Me.TS_Type2.TabIndex = 1482
        Me.TS_Type2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Type6
        '
        Me.TS_Type6.AutoEllipsis = True
        Me.TS_Type6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Type6.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Type6.ForeColor = System.Drawing.Color.White
        Me.TS_Type6.Location = New System.Drawing.Point(616, 349)
        Me.TS_Type6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Type6.Name = "TS_Type6"
        Me.TS_Type6.Size = New System.Drawing.Size(255, 31)
        Me.TS_Type6.TabIndex = 1486
        Me.TS_Type6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Type3
        '
        Me.TS_Type3.AutoEllipsis = True
        Me.TS_Type3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Type3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Type3.ForeColor = System.Drawing.Color.White
        Me.TS_Type3.Location = New System.Drawing.Point(616, 211)
        Me.TS_Type3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Type3.Name = "TS_Type3"
        Me.TS_Type3.Size = New System.Drawing.Size(255, 31)
        Me.TS_Type3.TabIndex = 1483
        Me.TS_Type3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Type5
        '
        Me.TS_Type5.AutoEllipsis = True
        Me.TS_Type5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Type5.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Type5.ForeColor = System.Drawing.Color.White
        Me.TS_Type5.Location = New System.Drawing.Point(616, 303)
        Me.TS_Type5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Type5.Name = "TS_Type5"
        Me.TS_Type5.Size = New System.Drawing.Size(255, 31)
        Me.TS_Type5.TabIndex = 1485
        Me.TS_Type5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_Type4
        '
        Me.TS_Type4.AutoEllipsis = True
        Me.TS_Type4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_Type4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Type4.ForeColor = System.Drawing.Color.White
        Me.TS_Type4.Location = New System.Drawing.Point(616, 257)
        Me.TS_Type4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_Type4.Name = "TS_Type4"
        Me.TS_Type4.Size = New System.Drawing.Size(255, 31)
        Me.TS_Type4.TabIndex = 1484
        Me.TS_Type4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sort_SDist_Icon
        '
        Me.Sort_SDist_Icon.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sort_SDist_Icon.Font = New System.Drawing.Font("Wingdings 3", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sort_SDist_Icon.ForeColor = System.Drawing.Color.Black
        Me.Sort_SDist_Icon.Location = New System.Drawing.Point(1744, 75)
        Me.Sort_SDist_Icon.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_SDist_Icon.Name = "Sort_SDist_Icon"
        Me.Sort_SDist_Icon.Size = New System.Drawing.Size(30, 28)
        Me.Sort_SDist_Icon.TabIndex = 1479
        Me.Sort_SDist_Icon.Text = "q"
        Me.Sort_SDist_Icon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_SDist1
        '
        Me.TS_SDist1.AutoEllipsis = True
        Me.TS_SDist1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_SDist1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_SDist1.ForeColor = System.Drawing.Color.White
        Me.TS_SDist1.Location = New System.Drawing.Point(1646, 118)
        Me.TS_SDist1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_SDist1.Name = "TS_SDist1"
        Me.TS_SDist1.Size = New System.Drawing.Size(129, 31)
        Me.TS_SDist1.TabIndex = 1469
        Me.TS_SDist1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_SDist2
        '
        Me.TS_SDist2.AutoEllipsis = True
        Me.TS_SDist2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_SDist2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_SDist2.ForeColor = System.Drawing.Color.White
        Me.TS_SDist2.Location = New System.Drawing.Point(1646, 165)
        Me.TS_SDist2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_SDist2.Name = "TS_SDist2"
        Me.TS_SDist2.Size = New System.Drawing.Size(129, 31)
        Me.TS_SDist2.TabIndex = 1470
        Me.TS_SDist2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_SDist3
        '
        Me.TS_SDist3.AutoEllipsis = True
        Me.TS_SDist3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_SDist3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_SDist3.ForeColor = System.Drawing.Color.White
        Me.TS_SDist3.Location = New System.Drawing.Point(1646, 211)
        Me.TS_SDist3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_SDist3.Name = "TS_SDist3"
        Me.TS_SDist3.Size = New System.Drawing.Size(129, 31)
        Me.TS_SDist3.TabIndex = 1471
        Me.TS_SDist3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_SDist4
        '
        Me.TS_SDist4.AutoEllipsis = True
        Me.TS_SDist4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_SDist4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_SDist4.ForeColor = System.Drawing.Color.White
        Me.TS_SDist4.Location = New System.Drawing.Point(1646, 257)
        Me.TS_SDist4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_SDist4.Name = "TS_SDist4"
        Me.TS_SDist4.Size = New System.Drawing.Size(129, 31)
        Me.TS_SDist4.TabIndex = 1472
        Me.TS_SDist4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_SDist10
        '
        Me.TS_SDist10.AutoEllipsis = True
        Me.TS_SDist10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_SDist10.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_SDist10.ForeColor = System.Drawing.Color.White
        Me.TS_SDist10.Location = New System.Drawing.Point(1646, 534)
        Me.TS_SDist10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_SDist10.Name = "TS_SDist10"
        Me.TS_SDist10.Size = New System.Drawing.Size(129, 31)
        Me.TS_SDist10.TabIndex = 1478
        Me.TS_SDist10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_SDist5
        '
        Me.TS_SDist5.AutoEllipsis = True
        Me.TS_SDist5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_SDist5.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_SDist5.ForeColor = System.Drawing.Color.White
        Me.TS_SDist5.Location = New System.Drawing.Point(1646, 303)
        Me.TS_SDist5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_SDist5.Name = "TS_SDist5"
        Me.TS_SDist5.Size = New System.Drawing.Size(129, 31)
        Me.TS_SDist5.TabIndex = 1473
        Me.TS_SDist5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_SDist9
        '
        Me.TS_SDist9.AutoEllipsis = True
        Me.TS_SDist9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_SDist9.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_SDist9.ForeColor = System.Drawing.Color.White
        Me.TS_SDist9.Location = New System.Drawing.Point(1646, 488)
        Me.TS_SDist9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_SDist9.Name = "TS_SDist9"
        Me.TS_SDist9.Size = New System.Drawing.Size(129, 31)
        Me.TS_SDist9.TabIndex = 1477
        Me.TS_SDist9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_SDist6
        '
        Me.TS_SDist6.AutoEllipsis = True
        Me.TS_SDist6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_SDist6.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_SDist6.ForeColor = System.Drawing.Color.White
        Me.TS_SDist6.Location = New System.Drawing.Point(1646, 349)
        Me.TS_SDist6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_SDist6.Name = "TS_SDist6"
        Me.TS_SDist6.Size = New System.Drawing.Size(129, 31)
        Me.TS_SDist6.TabIndex = 1474
        Me.TS_SDist6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_SDist8
        '
        Me.TS_SDist8.AutoEllipsis = True
        Me.TS_SDist8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_SDist8.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_SDist8.ForeColor = System.Drawing.Color.White
        Me.TS_SDist8.Location = New System.Drawing.Point(1646, 442)
        Me.TS_SDist8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_SDist8.Name = "TS_SDist8"
        Me.TS_SDist8.Size = New System.Drawing.Size(129, 31)
        Me.TS_SDist8.TabIndex = 1476
        Me.TS_SDist8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TS_SDist7
        '
        Me.TS_SDist7.AutoEllipsis = True
        Me.TS_SDist7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TS_SDist7.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_SDist7.ForeColor = System.Drawing.Color.White
        Me.TS_SDist7.Location = New System.Drawing.Point(1646, 395)
        Me.TS_SDist7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TS_SDist7.Name = "TS_SDist7"
        Me.TS_SDist7.Size = New System.Drawing.Size(129, 31)
        Me.TS_SDist7.TabIndex = 1475
        Me.TS_SDist7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sort_SDist
        '
        Me.Sort_SDist.BackColor = System.Drawing.Color.Black
        Me.Sort_SDist.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sort_SDist.ForeColor = System.Drawing.Color.White
        Me.Sort_SDist.Location = New System.Drawing.Point(1646, 74)
        Me.Sort_SDist.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_SDist.Name = "Sort_SDist"
        Me.Sort_SDist.Size = New System.Drawing.Size(129, 31)
        Me.Sort_SDist.TabIndex = 1468
        Me.Sort_SDist.Text = "DISTANCE"
        Me.Sort_SDist.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WaitForStationCalc
        '
        Me.WaitForStationCalc.BackColor = System.Drawing.Color.Black
        Me.WaitForStationCalc.Image = My.Resources.Resources.Work_indicator
        Me.WaitForStationCalc.Location = New System.Drawing.Point(2319, 69)
        Me.WaitForStationCalc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.WaitForStationCalc.Name = "WaitForStationCalc"
        Me.WaitForStationCalc.Size = New System.Drawing.Size(40, 40)
        Me.WaitForStationCalc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.WaitForStationCalc.TabIndex = 1365
        Me.WaitForStationCalc.TabStop = False
        '
        'SI_Back6
        '
        Me.SI_Back6.AutoEllipsis = True
        Me.SI_Back6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Back6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Back6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Back6.Location = New System.Drawing.Point(63, 906)
        Me.SI_Back6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Back6.Name = "SI_Back6"
        Me.SI_Back6.Size = New System.Drawing.Size(950, 31)
        Me.SI_Back6.TabIndex = 1069
        Me.SI_Back6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SE_Back6
        '
        Me.SE_Back6.AutoEllipsis = True
        Me.SE_Back6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Back6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Back6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Back6.Location = New System.Drawing.Point(1144, 906)
        Me.SE_Back6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Back6.Name = "SE_Back6"
        Me.SE_Back6.Size = New System.Drawing.Size(1154, 31)
        Me.SE_Back6.TabIndex = 1069
        Me.SE_Back6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Back_Buy
        '
        Me.Back_Buy.BackColor = System.Drawing.Color.Black
        Me.Back_Buy.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back_Buy.ForeColor = System.Drawing.Color.Black
        Me.Back_Buy.Location = New System.Drawing.Point(1083, 654)
        Me.Back_Buy.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back_Buy.Name = "Back_Buy"
        Me.Back_Buy.Size = New System.Drawing.Size(1270, 338)
        Me.Back_Buy.TabIndex = 1507
        Me.Back_Buy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Back_Sell
        '
        Me.Back_Sell.BackColor = System.Drawing.Color.Black
        Me.Back_Sell.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back_Sell.ForeColor = System.Drawing.Color.Black
        Me.Back_Sell.Location = New System.Drawing.Point(6, 654)
        Me.Back_Sell.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back_Sell.Name = "Back_Sell"
        Me.Back_Sell.Size = New System.Drawing.Size(1059, 338)
        Me.Back_Sell.TabIndex = 1508
        Me.Back_Sell.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Back_Stations
        '
        Me.Back_Stations.BackColor = System.Drawing.Color.Black
        Me.Back_Stations.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back_Stations.ForeColor = System.Drawing.Color.Black
        Me.Back_Stations.Location = New System.Drawing.Point(8, 111)
        Me.Back_Stations.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back_Stations.Name = "Back_Stations"
        Me.Back_Stations.Size = New System.Drawing.Size(2355, 463)
        Me.Back_Stations.TabIndex = 1511
        Me.Back_Stations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_MarketCount
        '
        Me.Value_MarketCount.BackColor = System.Drawing.Color.Black
        Me.Value_MarketCount.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MarketCount.ForeColor = System.Drawing.Color.White
        Me.Value_MarketCount.Location = New System.Drawing.Point(1804, 15)
        Me.Value_MarketCount.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_MarketCount.Name = "Value_MarketCount"
        Me.Value_MarketCount.Size = New System.Drawing.Size(558, 45)
        Me.Value_MarketCount.TabIndex = 1515
        Me.Value_MarketCount.Text = "AVAILABLE TRADE MARKETS"
        Me.Value_MarketCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_RouteSummary
        '
        Me.Panel_RouteSummary.BackColor = System.Drawing.Color.Black
        Me.Panel_RouteSummary.Controls.Add(Me.Value_NeededJumps)
        Me.Panel_RouteSummary.Controls.Add(Me.Value_TravelTime)
        Me.Panel_RouteSummary.Controls.Add(Me.Value_StationCount)
        Me.Panel_RouteSummary.Controls.Add(Me.Label125)
        Me.Panel_RouteSummary.Controls.Add(Me.Label_RouteSummary)
        Me.Panel_RouteSummary.Controls.Add(Me.Value_RouteProfit)
        Me.Panel_RouteSummary.Controls.Add(Me.Value_TravelDistance)
        Me.Panel_RouteSummary.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_RouteSummary.ForeColor = System.Drawing.Color.White
        Me.Panel_RouteSummary.Location = New System.Drawing.Point(15, 169)
        Me.Panel_RouteSummary.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_RouteSummary.Name = "Panel_RouteSummary"
        Me.Panel_RouteSummary.Size = New System.Drawing.Size(2370, 75)
        Me.Panel_RouteSummary.TabIndex = 1479
        '
        'Value_NeededJumps
        '
        Me.Value_NeededJumps.AutoEllipsis = True
        Me.Value_NeededJumps.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_NeededJumps.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_NeededJumps.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_NeededJumps.ForeColor = System.Drawing.Color.White
        Me.Value_NeededJumps.Location = New System.Drawing.Point(1292, 15)
        Me.Value_NeededJumps.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_NeededJumps.Name = "Value_NeededJumps"
        Me.Value_NeededJumps.Size = New System.Drawing.Size(350, 44)
        Me.Value_NeededJumps.TabIndex = 1182
        Me.Value_NeededJumps.Text = "REQUIRED JUMPS: 88"
        Me.Value_NeededJumps.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TravelTime
        '
        Me.Value_TravelTime.AutoEllipsis = True
        Me.Value_TravelTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_TravelTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_TravelTime.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TravelTime.ForeColor = System.Drawing.Color.White
        Me.Value_TravelTime.Location = New System.Drawing.Point(1656, 15)
        Me.Value_TravelTime.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TravelTime.Name = "Value_TravelTime"
        Me.Value_TravelTime.Size = New System.Drawing.Size(350, 44)
        Me.Value_TravelTime.TabIndex = 1181
        Me.Value_TravelTime.Text = "EST. TRAVEL TIME: 88 MIN."
        Me.Value_TravelTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationCount
        '
        Me.Value_StationCount.AutoEllipsis = True
        Me.Value_StationCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub
End Class
