Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'SI_Price4
        '
        Me.SI_Price4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Price4.Location = New System.Drawing.Point(436, 829)
        Me.SI_Price4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Price4.Name = "SI_Price4"
        Me.SI_Price4.Size = New System.Drawing.Size(135, 31)
        Me.SI_Price4.TabIndex = 1037
        Me.SI_Price4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SI_Price3
        '
        Me.SI_Price3.AutoEllipsis = True
        Me.SI_Price3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Price3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Price3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Price3.Location = New System.Drawing.Point(436, 791)
        Me.SI_Price3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Price3.Name = "SI_Price3"
        Me.SI_Price3.Size = New System.Drawing.Size(135, 31)
        Me.SI_Price3.TabIndex = 1036
        Me.SI_Price3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SI_Price2
        '
        Me.SI_Price2.AutoEllipsis = True
        Me.SI_Price2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Price2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Price2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Price2.Location = New System.Drawing.Point(436, 752)
        Me.SI_Price2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Price2.Name = "SI_Price2"
        Me.SI_Price2.Size = New System.Drawing.Size(135, 31)
        Me.SI_Price2.TabIndex = 1035
        Me.SI_Price2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SI_Price1
        '
        Me.SI_Price1.AutoEllipsis = True
        Me.SI_Price1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Price1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Price1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Price1.Location = New System.Drawing.Point(436, 714)
        Me.SI_Price1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Price1.Name = "SI_Price1"
        Me.SI_Price1.Size = New System.Drawing.Size(135, 31)
        Me.SI_Price1.TabIndex = 1034
        Me.SI_Price1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Price1
        '
        Me.TXT_Price1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Price1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Price1.ForeColor = System.Drawing.Color.Black
        Me.TXT_Price1.Location = New System.Drawing.Point(436, 669)
        Me.TXT_Price1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Price1.Name = "TXT_Price1"
        Me.TXT_Price1.Size = New System.Drawing.Size(135, 31)
        Me.TXT_Price1.TabIndex = 1033
        Me.TXT_Price1.Text = "PRICE"
        Me.TXT_Price1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Commodity1
        '
        Me.TXT_Commodity1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Commodity1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Commodity1.ForeColor = System.Drawing.Color.Black
        Me.TXT_Commodity1.Location = New System.Drawing.Point(63, 669)
        Me.TXT_Commodity1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Commodity1.Name = "TXT_Commodity1"
        Me.TXT_Commodity1.Size = New System.Drawing.Size(362, 31)
        Me.TXT_Commodity1.TabIndex = 1033
        Me.TXT_Commodity1.Text = "SELL COMMODITY"
        Me.TXT_Commodity1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SI_Back1
        '
        Me.SI_Back1.AutoEllipsis = True
        Me.SI_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Back1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Back1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Back1.Location = New System.Drawing.Point(63, 714)
        Me.SI_Back1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Back1.Name = "SI_Back1"
        Me.SI_Back1.Size = New System.Drawing.Size(950, 31)
        Me.SI_Back1.TabIndex = 1035
        Me.SI_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SI_Back2
        '
        Me.SI_Back2.AutoEllipsis = True
        Me.SI_Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Back2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Back2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Back2.Location = New System.Drawing.Point(63, 752)
        Me.SI_Back2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Back2.Name = "SI_Back2"
        Me.SI_Back2.Size = New System.Drawing.Size(950, 31)
        Me.SI_Back2.TabIndex = 1037
        Me.SI_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SI_Back3
        '
        Me.SI_Back3.AutoEllipsis = True
        Me.SI_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Back3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Back3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Back3.Location = New System.Drawing.Point(63, 791)
        Me.SI_Back3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Back3.Name = "SI_Back3"
        Me.SI_Back3.Size = New System.Drawing.Size(950, 31)
        Me.SI_Back3.TabIndex = 1039
        Me.SI_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SI_Back4
        '
        Me.SI_Back4.AutoEllipsis = True
        Me.SI_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Back4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Back4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Back4.Location = New System.Drawing.Point(63, 829)
        Me.SI_Back4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Back4.Name = "SI_Back4"
        Me.SI_Back4.Size = New System.Drawing.Size(950, 31)
        Me.SI_Back4.TabIndex = 1041
        Me.SI_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SI_Back5
        '
        Me.SI_Back5.AutoEllipsis = True
        Me.SI_Back5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SI_Back5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Back5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SI_Back5.Location = New System.Drawing.Point(63, 868)
        Me.SI_Back5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SI_Back5.Name = "SI_Back5"
        Me.SI_Back5.Size = New System.Drawing.Size(950, 31)
        Me.SI_Back5.TabIndex = 1043
        Me.SI_Back5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SE_Select5
        '
        Me.SE_Select5.BackColor = System.Drawing.Color.Black
        Me.SE_Select5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SE_Select5.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SE_Select5.ForeColor = System.Drawing.Color.White
        Me.SE_Select5.Location = New System.Drawing.Point(1100, 868)
        Me.SE_Select5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Select5.Name = "SE_Select5"
        Me.SE_Select5.Size = New System.Drawing.Size(36, 30)
        Me.SE_Select5.TabIndex = 1038
        Me.SE_Select5.Text = "ü"
        Me.SE_Select5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SE_Stock5
        '
        Me.SE_Stock5.AutoEllipsis = True
        Me.SE_Stock5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Stock5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Stock5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Stock5.Location = New System.Drawing.Point(2163, 868)
        Me.SE_Stock5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Stock5.Name = "SE_Stock5"
        Me.SE_Stock5.Size = New System.Drawing.Size(135, 31)
        Me.SE_Stock5.TabIndex = 1038
        Me.SE_Stock5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Select4
        '
        Me.SE_Select4.BackColor = System.Drawing.Color.Black
        Me.SE_Select4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SE_Select4.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SE_Select4.ForeColor = System.Drawing.Color.White
        Me.SE_Select4.Location = New System.Drawing.Point(1100, 829)
        Me.SE_Select4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Select4.Name = "SE_Select4"
        Me.SE_Select4.Size = New System.Drawing.Size(36, 30)
        Me.SE_Select4.TabIndex = 1037
        Me.SE_Select4.Text = "ü"
        Me.SE_Select4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SE_Balance5
        '
        Me.SE_Balance5.AutoEllipsis = True
        Me.SE_Balance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Balance5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Balance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Balance5.Location = New System.Drawing.Point(1767, 868)
        Me.SE_Balance5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Balance5.Name = "SE_Balance5"
        Me.SE_Balance5.Size = New System.Drawing.Size(120, 31)
        Me.SE_Balance5.TabIndex = 1059
        Me.SE_Balance5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Select3
        '
        Me.SE_Select3.BackColor = System.Drawing.Color.Black
        Me.SE_Select3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SE_Select3.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SE_Select3.ForeColor = System.Drawing.Color.White
        Me.SE_Select3.Location = New System.Drawing.Point(1100, 791)
        Me.SE_Select3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Select3.Name = "SE_Select3"
        Me.SE_Select3.Size = New System.Drawing.Size(36, 30)
        Me.SE_Select3.TabIndex = 1036
        Me.SE_Select3.Text = "ü"
        Me.SE_Select3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SE_Stock4
        '
        Me.SE_Stock4.AutoEllipsis = True
        Me.SE_Stock4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Stock4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Stock4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Stock4.Location = New System.Drawing.Point(2163, 829)
        Me.SE_Stock4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Stock4.Name = "SE_Stock4"
        Me.SE_Stock4.Size = New System.Drawing.Size(135, 31)
        Me.SE_Stock4.TabIndex = 1037
        Me.SE_Stock4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Select2
        '
        Me.SE_Select2.BackColor = System.Drawing.Color.Black
        Me.SE_Select2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SE_Select2.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SE_Select2.ForeColor = System.Drawing.Color.White
        Me.SE_Select2.Location = New System.Drawing.Point(1100, 752)
        Me.SE_Select2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Select2.Name = "SE_Select2"
        Me.SE_Select2.Size = New System.Drawing.Size(36, 30)
        Me.SE_Select2.TabIndex = 1035
        Me.SE_Select2.Text = "ü"
        Me.SE_Select2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SE_Balance4
        '
        Me.SE_Balance4.AutoEllipsis = True
        Me.SE_Balance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Balance4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Balance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Balance4.Location = New System.Drawing.Point(1767, 829)
        Me.SE_Balance4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Balance4.Name = "SE_Balance4"
        Me.SE_Balance4.Size = New System.Drawing.Size(120, 31)
        Me.SE_Balance4.TabIndex = 1058
        Me.SE_Balance4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Select1
        '
        Me.SE_Select1.BackColor = System.Drawing.Color.Black
        Me.SE_Select1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SE_Select1.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SE_Select1.ForeColor = System.Drawing.Color.White
        Me.SE_Select1.Location = New System.Drawing.Point(1100, 714)
        Me.SE_Select1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Select1.Name = "SE_Select1"
        Me.SE_Select1.Size = New System.Drawing.Size(36, 30)
        Me.SE_Select1.TabIndex = 1034
        Me.SE_Select1.Text = "ü"
        Me.SE_Select1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SE_Stock3
        '
        Me.SE_Stock3.AutoEllipsis = True
        Me.SE_Stock3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Stock3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Stock3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Stock3.Location = New System.Drawing.Point(2163, 791)
        Me.SE_Stock3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Stock3.Name = "SE_Stock3"
        Me.SE_Stock3.Size = New System.Drawing.Size(135, 31)
        Me.SE_Stock3.TabIndex = 1036
        Me.SE_Stock3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Select
        '
        Me.SE_Select.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Select.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SE_Select.ForeColor = System.Drawing.Color.Black
        Me.SE_Select.Location = New System.Drawing.Point(1100, 669)
        Me.SE_Select.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Select.Name = "SE_Select"
        Me.SE_Select.Size = New System.Drawing.Size(38, 31)
        Me.SE_Select.TabIndex = 1033
        Me.SE_Select.Text = "ü"
        Me.SE_Select.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SE_Balance3
        '
        Me.SE_Balance3.AutoEllipsis = True
        Me.SE_Balance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Balance3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Balance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Balance3.Location = New System.Drawing.Point(1767, 791)
        Me.SE_Balance3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Balance3.Name = "SE_Balance3"
        Me.SE_Balance3.Size = New System.Drawing.Size(120, 31)
        Me.SE_Balance3.TabIndex = 1057
        Me.SE_Balance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Stock2
        '
        Me.SE_Stock2.AutoEllipsis = True
        Me.SE_Stock2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Stock2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Stock2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Stock2.Location = New System.Drawing.Point(2163, 752)
        Me.SE_Stock2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Stock2.Name = "SE_Stock2"
        Me.SE_Stock2.Size = New System.Drawing.Size(135, 31)
        Me.SE_Stock2.TabIndex = 1035
        Me.SE_Stock2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Balance2
        '
        Me.SE_Balance2.AutoEllipsis = True
        Me.SE_Balance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Balance2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Balance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Balance2.Location = New System.Drawing.Point(1767, 752)
        Me.SE_Balance2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Balance2.Name = "SE_Balance2"
        Me.SE_Balance2.Size = New System.Drawing.Size(120, 31)
        Me.SE_Balance2.TabIndex = 1056
        Me.SE_Balance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Stock1
        '
        Me.SE_Stock1.AutoEllipsis = True
        Me.SE_Stock1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Stock1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Stock1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Stock1.Location = New System.Drawing.Point(2163, 714)
        Me.SE_Stock1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Stock1.Name = "SE_Stock1"
        Me.SE_Stock1.Size = New System.Drawing.Size(135, 31)
        Me.SE_Stock1.TabIndex = 1034
        Me.SE_Stock1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Balance1
        '
        Me.SE_Balance1.AutoEllipsis = True
        Me.SE_Balance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Balance1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Balance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Balance1.Location = New System.Drawing.Point(1767, 714)
        Me.SE_Balance1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Balance1.Name = "SE_Balance1"
        Me.SE_Balance1.Size = New System.Drawing.Size(120, 31)
        Me.SE_Balance1.TabIndex = 1055
        Me.SE_Balance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Stock2
        '
        Me.TXT_Stock2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Stock2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Stock2.ForeColor = System.Drawing.Color.Black
        Me.TXT_Stock2.Location = New System.Drawing.Point(2163, 669)
        Me.TXT_Stock2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Stock2.Name = "TXT_Stock2"
        Me.TXT_Stock2.Size = New System.Drawing.Size(135, 31)
        Me.TXT_Stock2.TabIndex = 1033
        Me.TXT_Stock2.Text = "STOCK"
        Me.TXT_Stock2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Balance2
        '
        Me.TXT_Balance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Balance2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Balance2.ForeColor = System.Drawing.Color.Black
        Me.TXT_Balance2.Location = New System.Drawing.Point(1767, 669)
        Me.TXT_Balance2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Balance2.Name = "TXT_Balance2"
        Me.TXT_Balance2.Size = New System.Drawing.Size(120, 31)
        Me.TXT_Balance2.TabIndex = 1054
        Me.TXT_Balance2.Text = "BALANCE"
        Me.TXT_Balance2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SE_Scrollbar
        '
        Me.SE_Scrollbar.LargeChange = 1
        Me.SE_Scrollbar.Location = New System.Drawing.Point(2313, 714)
        Me.SE_Scrollbar.Name = "SE_Scrollbar"
        Me.SE_Scrollbar.Size = New System.Drawing.Size(25, 262)
        Me.SE_Scrollbar.TabIndex = 1033
        '
        'SE_Price5
        '
        Me.SE_Price5.AutoEllipsis = True
        Me.SE_Price5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Price5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Price5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Price5.Location = New System.Drawing.Point(1503, 868)
        Me.SE_Price5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Price5.Name = "SE_Price5"
        Me.SE_Price5.Size = New System.Drawing.Size(120, 31)
        Me.SE_Price5.TabIndex = 1038
        Me.SE_Price5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Price4
        '
        Me.SE_Price4.AutoEllipsis = True
        Me.SE_Price4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Price4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Price4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Price4.Location = New System.Drawing.Point(1503, 829)
        Me.SE_Price4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Price4.Name = "SE_Price4"
        Me.SE_Price4.Size = New System.Drawing.Size(120, 31)
        Me.SE_Price4.TabIndex = 1037
        Me.SE_Price4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Price3
        '
        Me.SE_Price3.AutoEllipsis = True
        Me.SE_Price3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Price3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Price3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Price3.Location = New System.Drawing.Point(1503, 791)
        Me.SE_Price3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Price3.Name = "SE_Price3"
        Me.SE_Price3.Size = New System.Drawing.Size(120, 31)
        Me.SE_Price3.TabIndex = 1036
        Me.SE_Price3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Price2
        '
        Me.SE_Price2.AutoEllipsis = True
        Me.SE_Price2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Price2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Price2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Price2.Location = New System.Drawing.Point(1503, 752)
        Me.SE_Price2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Price2.Name = "SE_Price2"
        Me.SE_Price2.Size = New System.Drawing.Size(120, 31)
        Me.SE_Price2.TabIndex = 1035
        Me.SE_Price2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Price1
        '
        Me.SE_Price1.AutoEllipsis = True
        Me.SE_Price1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Price1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Price1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Price1.Location = New System.Drawing.Point(1503, 714)
        Me.SE_Price1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Price1.Name = "SE_Price1"
        Me.SE_Price1.Size = New System.Drawing.Size(120, 31)
        Me.SE_Price1.TabIndex = 1034
        Me.SE_Price1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Price2
        '
        Me.TXT_Price2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Price2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Price2.ForeColor = System.Drawing.Color.Black
        Me.TXT_Price2.Location = New System.Drawing.Point(1503, 669)
        Me.TXT_Price2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Price2.Name = "TXT_Price2"
        Me.TXT_Price2.Size = New System.Drawing.Size(120, 31)
        Me.TXT_Price2.TabIndex = 1033
        Me.TXT_Price2.Text = "PRICE"
        Me.TXT_Price2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Commodity2
        '
        Me.TXT_Commodity2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Commodity2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Commodity2.ForeColor = System.Drawing.Color.Black
        Me.TXT_Commodity2.Location = New System.Drawing.Point(1144, 669)
        Me.TXT_Commodity2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Commodity2.Name = "TXT_Commodity2"
        Me.TXT_Commodity2.Size = New System.Drawing.Size(346, 31)
        Me.TXT_Commodity2.TabIndex = 1033
        Me.TXT_Commodity2.Text = "BUY COMMODITY"
        Me.TXT_Commodity2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SE_Back1
        '
        Me.SE_Back1.AutoEllipsis = True
        Me.SE_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Back1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Back1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Back1.Location = New System.Drawing.Point(1144, 714)
        Me.SE_Back1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Back1.Name = "SE_Back1"
        Me.SE_Back1.Size = New System.Drawing.Size(1154, 31)
        Me.SE_Back1.TabIndex = 1035
        Me.SE_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SE_Back2
        '
        Me.SE_Back2.AutoEllipsis = True
        Me.SE_Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Back2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Back2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Back2.Location = New System.Drawing.Point(1144, 752)
        Me.SE_Back2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Back2.Name = "SE_Back2"
        Me.SE_Back2.Size = New System.Drawing.Size(1154, 31)
        Me.SE_Back2.TabIndex = 1037
        Me.SE_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SE_Back3
        '
        Me.SE_Back3.AutoEllipsis = True
        Me.SE_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Back3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Back3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Back3.Location = New System.Drawing.Point(1144, 791)
        Me.SE_Back3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Back3.Name = "SE_Back3"
        Me.SE_Back3.Size = New System.Drawing.Size(1154, 31)
        Me.SE_Back3.TabIndex = 1039
        Me.SE_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SE_Back4
        '
        Me.SE_Back4.AutoEllipsis = True
        Me.SE_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Back4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Back4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Back4.Location = New System.Drawing.Point(1144, 829)
        Me.SE_Back4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Back4.Name = "SE_Back4"
        Me.SE_Back4.Size = New System.Drawing.Size(1154, 31)
        Me.SE_Back4.TabIndex = 1041
        Me.SE_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SE_Back5
        '
        Me.SE_Back5.AutoEllipsis = True
        Me.SE_Back5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SE_Back5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Back5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SE_Back5.Location = New System.Drawing.Point(1144, 868)
        Me.SE_Back5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SE_Back5.Name = "SE_Back5"
        Me.SE_Back5.Size = New System.Drawing.Size(1154, 31)
        Me.SE_Back5.TabIndex = 1043
        Me.SE_Back5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Hide
        '
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(2221, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(179, 28)
        Me.BTN_Hide.TabIndex = 1105
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Info
        '
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(1020, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(359, 28)
        Me.Panel_Info.TabIndex = 1106
        Me.Panel_Info.Text = "ROUTE PLANNER"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Operation
        '
        Me.TXT_Operation.BackColor = System.Drawing.Color.Black
        Me.TXT_Operation.Font = New System.Drawing.Font("Sintony", 16.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Operation.ForeColor = System.Drawing.Color.White
        Me.TXT_Operation.Location = New System.Drawing.Point(213, 42)
        Me.TXT_Operation.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Operation.Name = "TXT_Operation"
        Me.TXT_Operation.Size = New System.Drawing.Size(1444, 49)
        Me.TXT_Operation.TabIndex = 1173
        Me.TXT_Operation.Text = "ROUTE PLANNER OPERATIONS"
        Me.TXT_Operation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 55)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(2355, 5)
        Me.Label3.TabIndex = 1176
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Markets
        '
        Me.TXT_Markets.BackColor = System.Drawing.Color.Black
        Me.TXT_Markets.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Markets.ForeColor = System.Drawing.Color.White
        Me.TXT_Markets.Location = New System.Drawing.Point(8, 15)
        Me.TXT_Markets.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Markets.Name = "TXT_Markets"
        Me.TXT_Markets.Size = New System.Drawing.Size(558, 45)
        Me.TXT_Markets.TabIndex = 1175
        Me.TXT_Markets.Text = "AVAILABLE TRADE MARKETS"
        Me.TXT_Markets.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(8, 649)
        Me.Label11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(2355, 5)
        Me.Label11.TabIndex = 1178
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MarketWares
        '
        Me.TXT_MarketWares.BackColor = System.Drawing.Color.Black
        Me.TXT_MarketWares.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketWares.ForeColor = System.Drawing.Color.White
        Me.TXT_MarketWares.Location = New System.Drawing.Point(8, 608)
        Me.TXT_MarketWares.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MarketWares.Name = "TXT_MarketWares"
        Me.TXT_MarketWares.Size = New System.Drawing.Size(760, 45)
        Me.TXT_MarketWares.TabIndex = 1177
        Me.TXT_MarketWares.Text = "TRADE MARKET COMMODITIES"
        Me.TXT_MarketWares.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Pool
        '
        Me.TXT_Pool.BackColor = System.Drawing.Color.Maroon
        Me.TXT_Pool.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Pool.ForeColor = System.Drawing.Color.White
        Me.TXT_Pool.Location = New System.Drawing.Point(0, 0)
        Me.TXT_Pool.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Pool.Name = "TXT_Pool"
        Me.TXT_Pool.Size = New System.Drawing.Size(983, 29)
        Me.TXT_Pool.TabIndex = 1175
        Me.TXT_Pool.Text = "STORED TRADE MARKETS"
        Me.TXT_Pool.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Control
        '
        Me.BTN_Control.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Control.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Control.ForeColor = System.Drawing.Color.Black
        Me.BTN_Control.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Control.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(174, 28)
        Me.BTN_Control.TabIndex = 1180
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(202, 95)
        Me.Label17.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(2182, 5)
        Me.Label17.TabIndex = 1465
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Filter
        '
        Me.FRM_Filter.BackColor = System.Drawing.Color.Black
        Me.FRM_Filter.Controls.Add(Me.TF_Security_High)
        Me.FRM_Filter.Controls.Add(Me.TXT_Security_High)
        Me.FRM_Filter.Controls.Add(Me.Info_SystemSecurity)
        Me.FRM_Filter.Controls.Add(Me.TF_Security_Medium)
        Me.FRM_Filter.Controls.Add(Me.TXT_Security_Medium)
        Me.FRM_Filter.Controls.Add(Me.Label34)
        Me.FRM_Filter.Controls.Add(Me.TXT_Filter_SystemSecurity)
        Me.FRM_Filter.Controls.Add(Me.TF_Security_Low)
        Me.FRM_Filter.Controls.Add(Me.TXT_Security_Low)
        Me.FRM_Filter.Controls.Add(Me.TF_Security_Anarchy)
        Me.FRM_Filter.Controls.Add(Me.TXT_Security_Anarchy)
        Me.FRM_Filter.Controls.Add(Me.Info_Cargo)
        Me.FRM_Filter.Controls.Add(Me.TextBox1)
        Me.FRM_Filter.Controls.Add(Me.Label30)
        Me.FRM_Filter.Controls.Add(Me.Value_Cargo)
        Me.FRM_Filter.Controls.Add(Me.TXT_Cargo)
        Me.FRM_Filter.Controls.Add(Me.Label33)
        Me.FRM_Filter.Controls.Add(Me.Info_Commodity)
        Me.FRM_Filter.Controls.Add(Me.Info_Pad)
        Me.FRM_Filter.Controls.Add(Me.Info_AllegianceFilter)
        Me.FRM_Filter.Controls.Add(Me.Info_MarketFilter)
        Me.FRM_Filter.Controls.Add(Me.Info_DataAge)
        Me.FRM_Filter.Controls.Add(Me.Info_ProfitUnit)
        Me.FRM_Filter.Controls.Add(Me.Info_StarDistance)
        Me.FRM_Filter.Controls.Add(Me.Info_MarketDistance)
        Me.FRM_Filter.Controls.Add(Me.Info_SearchRange)
        Me.FRM_Filter.Controls.Add(Me.LV_IncludedCommodities)
        Me.FRM_Filter.Controls.Add(Me.LV_ExcludedCommodities)
        Me.FRM_Filter.Controls.Add(Me.TF_Salvage)
        Me.FRM_Filter.Controls.Add(Me.TXT_Salvage)
        Me.FRM_Filter.Controls.Add(Me.Label6)
        Me.FRM_Filter.Controls.Add(Me.TXT_Filter_Commodities)
        Me.FRM_Filter.Controls.Add(Me.TF_MiningResources)
        Me.FRM_Filter.Controls.Add(Me.TXT_MiningResources)
        Me.FRM_Filter.Controls.Add(Me.TF_Contraband)
        Me.FRM_Filter.Controls.Add(Me.TXT_Contraband)
        Me.FRM_Filter.Controls.Add(Me.BTN_AutoExclude)
        Me.FRM_Filter.Controls.Add(Me.BTN_ExcludeNone)
        Me.FRM_Filter.Controls.Add(Me.BTN_ExcludeAll)
        Me.FRM_Filter.Controls.Add(Me.BTN_IncludeNone)
        Me.FRM_Filter.Controls.Add(Me.BTN_IncludeAll)
        Me.FRM_Filter.Controls.Add(Me.Label14)
        Me.FRM_Filter.Controls.Add(Me.TXT_Excluded)
        Me.FRM_Filter.Controls.Add(Me.Label8)
        Me.FRM_Filter.Controls.Add(Me.TXT_Selected)
        Me.FRM_Filter.Controls.Add(Me.TB_Data)
        Me.FRM_Filter.Controls.Add(Me.Label10)
        Me.FRM_Filter.Controls.Add(Me.Value_Age)
        Me.FRM_Filter.Controls.Add(Me.TXT_Age)
        Me.FRM_Filter.Controls.Add(Me.Label12)
        Me.FRM_Filter.Controls.Add(Me.Label13)
        Me.FRM_Filter.Controls.Add(Me.TXT_Type)
        Me.FRM_Filter.Controls.Add(Me.Label15)
        Me.FRM_Filter.Controls.Add(Me.TXT_Filter_Pad)
        Me.FRM_Filter.Controls.Add(Me.Label18)
        Me.FRM_Filter.Controls.Add(Me.TXT_Filter_All)
        Me.FRM_Filter.Controls.Add(Me.Label20)
        Me.FRM_Filter.Controls.Add(Me.TXT_StarDistance)
        Me.FRM_Filter.Controls.Add(Me.Label22)
        Me.FRM_Filter.Controls.Add(Me.Label110)
        Me.FRM_Filter.Controls.Add(Me.Label114)
        Me.FRM_Filter.Controls.Add(Me.Label115)
        Me.FRM_Filter.Controls.Add(Me.Value_Stock)
        Me.FRM_Filter.Controls.Add(Me.Label119)
        Me.FRM_Filter.Controls.Add(Me.Value_Unit)
        Me.FRM_Filter.Controls.Add(Me.TXT_ProfitpU)
        Me.FRM_Filter.Controls.Add(Me.Label127)
        Me.FRM_Filter.Controls.Add(Me.Value_Distance)
        Me.FRM_Filter.Controls.Add(Me.TXT_Distance2Markets)
        Me.FRM_Filter.Controls.Add(Me.Label131)
        Me.FRM_Filter.Controls.Add(Me.Value_Range)
        Me.FRM_Filter.Controls.Add(Me.TXT_Range)
        Me.FRM_Filter.Controls.Add(Me.Label135)
        Me.FRM_Filter.Controls.Add(Me.Label136)
        Me.FRM_Filter.Controls.Add(Me.TF_Space)
        Me.FRM_Filter.Controls.Add(Me.TXT_Space)
        Me.FRM_Filter.Controls.Add(Me.TF_Planetary)
        Me.FRM_Filter.Controls.Add(Me.TXT_Planetary)
        Me.FRM_Filter.Controls.Add(Me.TF_Pad_large)
        Me.FRM_Filter.Controls.Add(Me.TXT_Large)
        Me.FRM_Filter.Controls.Add(Me.TF_Pad_medium)
        Me.FRM_Filter.Controls.Add(Me.TXT_Medium)
        Me.FRM_Filter.Controls.Add(Me.TF_Pad_small)
        Me.FRM_Filter.Controls.Add(Me.TXT_Small)
        Me.FRM_Filter.Controls.Add(Me.TF_Juris_Ind)
        Me.FRM_Filter.Controls.Add(Me.TXT_Independent)
        Me.FRM_Filter.Controls.Add(Me.TF_Juris_Fed)
        Me.FRM_Filter.Controls.Add(Me.TXT_Federation)
        Me.FRM_Filter.Controls.Add(Me.TF_Juris_Emp)
        Me.FRM_Filter.Controls.Add(Me.TXT_Empire)
        Me.FRM_Filter.Controls.Add(Me.TF_Juris_All)
        Me.FRM_Filter.Controls.Add(Me.TXT_Alliance)
        Me.FRM_Filter.Controls.Add(Me.TF_Juris_Ana)
        Me.FRM_Filter.Controls.Add(Me.TXT_Anarchy)
        Me.FRM_Filter.Controls.Add(Me.TopLine)
        Me.FRM_Filter.Controls.Add(Me.TXT_Filter)
        Me.FRM_Filter.Controls.Add(Me.Value_StarDistance)
        Me.FRM_Filter.Controls.Add(Me.BTN_MoveToExcluded)
        Me.FRM_Filter.Controls.Add(Me.BTN_MoveToSelected)
        Me.FRM_Filter.Controls.Add(Me.Info_Stock)
        Me.FRM_Filter.Controls.Add(Me.TXT_BuyStock)
        Me.FRM_Filter.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Filter.ForeColor = System.Drawing.Color.White
        Me.FRM_Filter.Location = New System.Drawing.Point(15, 182)
        Me.FRM_Filter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Filter.Name = "FRM_Filter"
        Me.FRM_Filter.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Filter.Size = New System.Drawing.Size(2370, 1091)
        Me.FRM_Filter.TabIndex = 1467
        Me.FRM_Filter.TabStop = False
        Me.FRM_Filter.Visible = False
        '
        'TF_Security_High
        '
        Me.TF_Security_High.BackColor = System.Drawing.Color.Black
        Me.TF_Security_High.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Security_High.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Security_High.ForeColor = System.Drawing.Color.Black
        Me.TF_Security_High.Location = New System.Drawing.Point(546, 1008)
        Me.TF_Security_High.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Security_High.Name = "TF_Security_High"
        Me.TF_Security_High.Size = New System.Drawing.Size(20, 20)
        Me.TF_Security_High.TabIndex = 2336
        Me.TF_Security_High.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Security_High
        '
        Me.TXT_Security_High.BackColor = System.Drawing.Color.Black
        Me.TXT_Security_High.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Security_High.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Security_High.Location = New System.Drawing.Point(579, 1005)
        Me.TXT_Security_High.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Security_High.Name = "TXT_Security_High"
        Me.TXT_Security_High.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Security_High.TabIndex = 2335
        Me.TXT_Security_High.Text = "HIGH"
        Me.TXT_Security_High.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Info_SystemSecurity
        '
        Me.Info_SystemSecurity.BackColor = System.Drawing.Color.Black
        Me.Info_SystemSecurity.Image = My.Resources.Resources.info2
        Me.Info_SystemSecurity.Location = New System.Drawing.Point(944, 857)
        Me.Info_SystemSecurity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_SystemSecurity.Name = "Info_SystemSecurity"
        Me.Info_SystemSecurity.Size = New System.Drawing.Size(27, 28)
        Me.Info_SystemSecurity.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_SystemSecurity.TabIndex = 2334
        Me.Info_SystemSecurity.TabStop = False
        '
        'TF_Security_Medium
        '
        Me.TF_Security_Medium.BackColor = System.Drawing.Color.Black
        Me.TF_Security_Medium.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Security_Medium.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Security_Medium.ForeColor = System.Drawing.Color.Black
        Me.TF_Security_Medium.Location = New System.Drawing.Point(546, 974)
        Me.TF_Security_Medium.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Security_Medium.Name = "TF_Security_Medium"
        Me.TF_Security_Medium.Size = New System.Drawing.Size(20, 20)
        Me.TF_Security_Medium.TabIndex = 2333
        Me.TF_Security_Medium.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Security_Medium
        '
        Me.TXT_Security_Medium.BackColor = System.Drawing.Color.Black
        Me.TXT_Security_Medium.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Security_Medium.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Security_Medium.Location = New System.Drawing.Point(579, 971)
        Me.TXT_Security_Medium.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Security_Medium.Name = "TXT_Security_Medium"
        Me.TXT_Security_Medium.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Security_Medium.TabIndex = 2332
        Me.TXT_Security_Medium.Text = "MEDIUM"
        Me.TXT_Security_Medium.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(538, 888)
        Me.Label34.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(435, 2)
        Me.Label34.TabIndex = 2331
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Filter_SystemSecurity
        '
        Me.TXT_Filter_SystemSecurity.BackColor = System.Drawing.Color.Black
        Me.TXT_Filter_SystemSecurity.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Filter_SystemSecurity.ForeColor = System.Drawing.Color.White
        Me.TXT_Filter_SystemSecurity.Location = New System.Drawing.Point(538, 848)
        Me.TXT_Filter_SystemSecurity.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Filter_SystemSecurity.Name = "TXT_Filter_SystemSecurity"
        Me.TXT_Filter_SystemSecurity.Size = New System.Drawing.Size(414, 45)
        Me.TXT_Filter_SystemSecurity.TabIndex = 2330
        Me.TXT_Filter_SystemSecurity.Text = "STAR SYSTEM SECURITY"
        Me.TXT_Filter_SystemSecurity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Security_Low
        '
        Me.TF_Security_Low.BackColor = System.Drawing.Color.Black
        Me.TF_Security_Low.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Security_Low.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Security_Low.ForeColor = System.Drawing.Color.Black
        Me.TF_Security_Low.Location = New System.Drawing.Point(546, 940)
        Me.TF_Security_Low.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Security_Low.Name = "TF_Security_Low"
        Me.TF_Security_Low.Size = New System.Drawing.Size(20, 20)
        Me.TF_Security_Low.TabIndex = 2329
        Me.TF_Security_Low.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Security_Low
        '
        Me.TXT_Security_Low.BackColor = System.Drawing.Color.Black
        Me.TXT_Security_Low.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Security_Low.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Security_Low.Location = New System.Drawing.Point(579, 937)
        Me.TXT_Security_Low.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Security_Low.Name = "TXT_Security_Low"
        Me.TXT_Security_Low.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Security_Low.TabIndex = 2328
        Me.TXT_Security_Low.Text = "LOW"
        Me.TXT_Security_Low.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Security_Anarchy
        '
        Me.TF_Security_Anarchy.BackColor = System.Drawing.Color.Black
        Me.TF_Security_Anarchy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Security_Anarchy.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Security_Anarchy.ForeColor = System.Drawing.Color.Black
        Me.TF_Security_Anarchy.Location = New System.Drawing.Point(546, 906)
        Me.TF_Security_Anarchy.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Security_Anarchy.Name = "TF_Security_Anarchy"
        Me.TF_Security_Anarchy.Size = New System.Drawing.Size(20, 20)
        Me.TF_Security_Anarchy.TabIndex = 2327
        Me.TF_Security_Anarchy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Security_Anarchy
        '
        Me.TXT_Security_Anarchy.BackColor = System.Drawing.Color.Black
        Me.TXT_Security_Anarchy.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Security_Anarchy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Security_Anarchy.Location = New System.Drawing.Point(579, 903)
        Me.TXT_Security_Anarchy.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Security_Anarchy.Name = "TXT_Security_Anarchy"
        Me.TXT_Security_Anarchy.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Security_Anarchy.TabIndex = 2326
        Me.TXT_Security_Anarchy.Text = "ANARCHY"
        Me.TXT_Security_Anarchy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Info_Cargo
        '
        Me.Info_Cargo.BackColor = System.Drawing.Color.Black
        Me.Info_Cargo.Image = My.Resources.Resources.info2
        Me.Info_Cargo.Location = New System.Drawing.Point(454, 569)
        Me.Info_Cargo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_Cargo.Name = "Info_Cargo"
        Me.Info_Cargo.Size = New System.Drawing.Size(27, 28)
        Me.Info_Cargo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_Cargo.TabIndex = 2325
        Me.Info_Cargo.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(244, 598)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(236, 31)
        Me.TextBox1.TabIndex = 2320
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(16, 569)
        Me.Label30.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(6, 62)
        Me.Label30.TabIndex = 2324
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Cargo
        '
        Me.Value_Cargo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Cargo.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Cargo.ForeColor = System.Drawing.Color.White
        Me.Value_Cargo.Location = New System.Drawing.Point(22, 598)
        Me.Value_Cargo.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Cargo.Name = "Value_Cargo"
        Me.Value_Cargo.Size = New System.Drawing.Size(458, 31)
        Me.Value_Cargo.TabIndex = 2322
        Me.Value_Cargo.Text = "888 UNITS"
        Me.Value_Cargo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Cargo
        '
        Me.TXT_Cargo.BackColor = System.Drawing.Color.Black
        Me.TXT_Cargo.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Cargo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Cargo.Location = New System.Drawing.Point(22, 569)
        Me.TXT_Cargo.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Cargo.Name = "TXT_Cargo"
        Me.TXT_Cargo.Size = New System.Drawing.Size(458, 28)
        Me.TXT_Cargo.TabIndex = 2321
        Me.TXT_Cargo.Text = "CARGO CAPACITY"
        Me.TXT_Cargo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(21, 629)
        Me.Label33.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(460, 2)
        Me.Label33.TabIndex = 2323
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Info_Commodity
        '
        Me.Info_Commodity.BackColor = System.Drawing.Color.Black
        Me.Info_Commodity.Image = My.Resources.Resources.info2
        Me.Info_Commodity.Location = New System.Drawing.Point(944, 674)
        Me.Info_Commodity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_Commodity.Name = "Info_Commodity"
        Me.Info_Commodity.Size = New System.Drawing.Size(27, 28)
        Me.Info_Commodity.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_Commodity.TabIndex = 2319
        Me.Info_Commodity.TabStop = False
        '
        'Info_Pad
        '
        Me.Info_Pad.BackColor = System.Drawing.Color.Black
        Me.Info_Pad.Image = My.Resources.Resources.info2
        Me.Info_Pad.Location = New System.Drawing.Point(944, 492)
        Me.Info_Pad.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_Pad.Name = "Info_Pad"
        Me.Info_Pad.Size = New System.Drawing.Size(27, 28)
    End Sub

End Class
