Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart14()
        Me.SRT_SS_Exploration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SRT_SS_Population.AutoEllipsis = True
        Me.SRT_SS_Population.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_Population.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_Population.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_Population.Location = New System.Drawing.Point(553, 18)
        Me.SRT_SS_Population.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_Population.Name = "SRT_SS_Population"
        Me.SRT_SS_Population.Size = New System.Drawing.Size(90, 20)
        Me.SRT_SS_Population.TabIndex = 2087
        Me.SRT_SS_Population.Text = "POPULATION"
        Me.SRT_SS_Population.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(7, 38)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1146, 1)
        Me.Label6.TabIndex = 2085
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SRT_SS_StarClass.AutoEllipsis = True
        Me.SRT_SS_StarClass.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_StarClass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_StarClass.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_StarClass.Location = New System.Drawing.Point(425, 18)
        Me.SRT_SS_StarClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_StarClass.Name = "SRT_SS_StarClass"
        Me.SRT_SS_StarClass.Size = New System.Drawing.Size(120, 20)
        Me.SRT_SS_StarClass.TabIndex = 2088
        Me.SRT_SS_StarClass.Text = "STAR CLASS"
        Me.SRT_SS_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SRT_SS_Visits.AutoEllipsis = True
        Me.SRT_SS_Visits.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_Visits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_Visits.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_Visits.Location = New System.Drawing.Point(1014, 18)
        Me.SRT_SS_Visits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_Visits.Name = "SRT_SS_Visits"
        Me.SRT_SS_Visits.Size = New System.Drawing.Size(53, 20)
        Me.SRT_SS_Visits.TabIndex = 2089
        Me.SRT_SS_Visits.Text = "VISITS"
        Me.SRT_SS_Visits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SRT_SS_Distance.AutoEllipsis = True
        Me.SRT_SS_Distance.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_Distance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_Distance.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_Distance.Location = New System.Drawing.Point(1075, 18)
        Me.SRT_SS_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_Distance.Name = "SRT_SS_Distance"
        Me.SRT_SS_Distance.Size = New System.Drawing.Size(78, 20)
        Me.SRT_SS_Distance.TabIndex = 2090
        Me.SRT_SS_Distance.Text = "DISTANCE"
        Me.SRT_SS_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SRT_SS_Security.AutoEllipsis = True
        Me.SRT_SS_Security.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_Security.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_Security.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_Security.Location = New System.Drawing.Point(697, 18)
        Me.SRT_SS_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_Security.Name = "SRT_SS_Security"
        Me.SRT_SS_Security.Size = New System.Drawing.Size(81, 20)
        Me.SRT_SS_Security.TabIndex = 2091
        Me.SRT_SS_Security.Text = "SECURITY"
        Me.SRT_SS_Security.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SRT_SS_FState.AutoEllipsis = True
        Me.SRT_SS_FState.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_FState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_FState.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_FState.Location = New System.Drawing.Point(786, 18)
        Me.SRT_SS_FState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_FState.Name = "SRT_SS_FState"
        Me.SRT_SS_FState.Size = New System.Drawing.Size(106, 20)
        Me.SRT_SS_FState.TabIndex = 2092
        Me.SRT_SS_FState.Text = "SYSTEM STATE"
        Me.SRT_SS_FState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SRT_SS_Economy.AutoEllipsis = True
        Me.SRT_SS_Economy.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_Economy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_Economy.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_Economy.Location = New System.Drawing.Point(900, 18)
        Me.SRT_SS_Economy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_Economy.Name = "SRT_SS_Economy"
        Me.SRT_SS_Economy.Size = New System.Drawing.Size(106, 20)
        Me.SRT_SS_Economy.TabIndex = 2093
        Me.SRT_SS_Economy.Text = "ECONOMY"
        Me.SRT_SS_Economy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Population1.AutoEllipsis = True
        Me.SS_Population1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Population1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Population1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Population1.Location = New System.Drawing.Point(553, 47)
        Me.SS_Population1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Population1.Name = "SS_Population1"
        Me.SS_Population1.Size = New System.Drawing.Size(90, 20)
        Me.SS_Population1.TabIndex = 2104
        Me.SS_Population1.Text = "999.99 BILL."
        Me.SS_Population1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Population2.AutoEllipsis = True
        Me.SS_Population2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Population2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Population2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Population2.Location = New System.Drawing.Point(553, 73)
        Me.SS_Population2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Population2.Name = "SS_Population2"
        Me.SS_Population2.Size = New System.Drawing.Size(90, 20)
        Me.SS_Population2.TabIndex = 2103
        Me.SS_Population2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Population3.AutoEllipsis = True
        Me.SS_Population3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Population3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Population3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Population3.Location = New System.Drawing.Point(553, 99)
        Me.SS_Population3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Population3.Name = "SS_Population3"
        Me.SS_Population3.Size = New System.Drawing.Size(90, 20)
        Me.SS_Population3.TabIndex = 2105
        Me.SS_Population3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Population4.AutoEllipsis = True
        Me.SS_Population4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Population4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Population4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Population4.Location = New System.Drawing.Point(553, 125)
        Me.SS_Population4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Population4.Name = "SS_Population4"
        Me.SS_Population4.Size = New System.Drawing.Size(90, 20)
        Me.SS_Population4.TabIndex = 2106
        Me.SS_Population4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Population5.AutoEllipsis = True
        Me.SS_Population5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Population5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Population5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Population5.Location = New System.Drawing.Point(553, 151)
        Me.SS_Population5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Population5.Name = "SS_Population5"
        Me.SS_Population5.Size = New System.Drawing.Size(90, 20)
        Me.SS_Population5.TabIndex = 2107
        Me.SS_Population5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Population6.AutoEllipsis = True
        Me.SS_Population6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Population6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Population6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Population6.Location = New System.Drawing.Point(553, 177)
        Me.SS_Population6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Population6.Name = "SS_Population6"
        Me.SS_Population6.Size = New System.Drawing.Size(90, 20)
        Me.SS_Population6.TabIndex = 2108
        Me.SS_Population6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Population7.AutoEllipsis = True
        Me.SS_Population7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Population7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Population7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Population7.Location = New System.Drawing.Point(553, 203)
        Me.SS_Population7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Population7.Name = "SS_Population7"
        Me.SS_Population7.Size = New System.Drawing.Size(90, 20)
        Me.SS_Population7.TabIndex = 2109
        Me.SS_Population7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Population8.AutoEllipsis = True
        Me.SS_Population8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Population8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Population8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Population8.Location = New System.Drawing.Point(553, 229)
        Me.SS_Population8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Population8.Name = "SS_Population8"
        Me.SS_Population8.Size = New System.Drawing.Size(90, 20)
        Me.SS_Population8.TabIndex = 2110
        Me.SS_Population8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Population9.AutoEllipsis = True
        Me.SS_Population9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Population9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Population9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Population9.Location = New System.Drawing.Point(553, 255)
        Me.SS_Population9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Population9.Name = "SS_Population9"
        Me.SS_Population9.Size = New System.Drawing.Size(90, 20)
        Me.SS_Population9.TabIndex = 2111
        Me.SS_Population9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Population10.AutoEllipsis = True
        Me.SS_Population10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Population10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Population10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Population10.Location = New System.Drawing.Point(553, 281)
        Me.SS_Population10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Population10.Name = "SS_Population10"
        Me.SS_Population10.Size = New System.Drawing.Size(90, 20)
        Me.SS_Population10.TabIndex = 2112
        Me.SS_Population10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Security1.AutoEllipsis = True
        Me.SS_Security1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Security1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Security1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Security1.Location = New System.Drawing.Point(696, 47)
        Me.SS_Security1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Security1.Name = "SS_Security1"
        Me.SS_Security1.Size = New System.Drawing.Size(82, 20)
        Me.SS_Security1.TabIndex = 2114
        Me.SS_Security1.Text = "ANARCHY"
        Me.SS_Security1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Security2.AutoEllipsis = True
        Me.SS_Security2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Security2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Security2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Security2.Location = New System.Drawing.Point(696, 73)
        Me.SS_Security2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Security2.Name = "SS_Security2"
        Me.SS_Security2.Size = New System.Drawing.Size(82, 20)
        Me.SS_Security2.TabIndex = 2113
        Me.SS_Security2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Security3.AutoEllipsis = True
        Me.SS_Security3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Security3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Security3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Security3.Location = New System.Drawing.Point(696, 99)
        Me.SS_Security3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Security3.Name = "SS_Security3"
        Me.SS_Security3.Size = New System.Drawing.Size(82, 20)
        Me.SS_Security3.TabIndex = 2115
        Me.SS_Security3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Security4.AutoEllipsis = True
        Me.SS_Security4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Security4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Security4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Security4.Location = New System.Drawing.Point(696, 125)
        Me.SS_Security4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Security4.Name = "SS_Security4"
        Me.SS_Security4.Size = New System.Drawing.Size(82, 20)
        Me.SS_Security4.TabIndex = 2116
        Me.SS_Security4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Security5.AutoEllipsis = True
        Me.SS_Security5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Security5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Security5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Security5.Location = New System.Drawing.Point(696, 151)
        Me.SS_Security5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Security5.Name = "SS_Security5"
        Me.SS_Security5.Size = New System.Drawing.Size(82, 20)
        Me.SS_Security5.TabIndex = 2117
        Me.SS_Security5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Security6.AutoEllipsis = True
        Me.SS_Security6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Security6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Security6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Security6.Location = New System.Drawing.Point(696, 177)
        Me.SS_Security6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Security6.Name = "SS_Security6"
        Me.SS_Security6.Size = New System.Drawing.Size(82, 20)
        Me.SS_Security6.TabIndex = 2118
        Me.SS_Security6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Security7.AutoEllipsis = True
        Me.SS_Security7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Security7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Security7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Security7.Location = New System.Drawing.Point(696, 203)
        Me.SS_Security7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Security7.Name = "SS_Security7"
        Me.SS_Security7.Size = New System.Drawing.Size(82, 20)
        Me.SS_Security7.TabIndex = 2119
        Me.SS_Security7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Security8.AutoEllipsis = True
        Me.SS_Security8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Security8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Security8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Security8.Location = New System.Drawing.Point(696, 229)
        Me.SS_Security8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Security8.Name = "SS_Security8"
        Me.SS_Security8.Size = New System.Drawing.Size(82, 20)
        Me.SS_Security8.TabIndex = 2120
        Me.SS_Security8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Security9.AutoEllipsis = True
        Me.SS_Security9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Security9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Security9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Security9.Location = New System.Drawing.Point(696, 255)
        Me.SS_Security9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Security9.Name = "SS_Security9"
        Me.SS_Security9.Size = New System.Drawing.Size(82, 20)
        Me.SS_Security9.TabIndex = 2121
        Me.SS_Security9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Security10.AutoEllipsis = True
        Me.SS_Security10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Security10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Security10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Security10.Location = New System.Drawing.Point(696, 281)
        Me.SS_Security10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Security10.Name = "SS_Security10"
        Me.SS_Security10.Size = New System.Drawing.Size(82, 20)
        Me.SS_Security10.TabIndex = 2122
        Me.SS_Security10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_FState1.AutoEllipsis = True
        Me.SS_FState1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_FState1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_FState1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_FState1.Location = New System.Drawing.Point(786, 47)
        Me.SS_FState1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_FState1.Name = "SS_FState1"
        Me.SS_FState1.Size = New System.Drawing.Size(106, 20)
        Me.SS_FState1.TabIndex = 2124
        Me.SS_FState1.Text = "CIVIL UNREST"
        Me.SS_FState1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_FState2.AutoEllipsis = True
        Me.SS_FState2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_FState2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_FState2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_FState2.Location = New System.Drawing.Point(786, 73)
        Me.SS_FState2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_FState2.Name = "SS_FState2"
        Me.SS_FState2.Size = New System.Drawing.Size(106, 20)
        Me.SS_FState2.TabIndex = 2123
        Me.SS_FState2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_FState3.AutoEllipsis = True
        Me.SS_FState3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_FState3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_FState3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_FState3.Location = New System.Drawing.Point(786, 99)
        Me.SS_FState3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_FState3.Name = "SS_FState3"
        Me.SS_FState3.Size = New System.Drawing.Size(106, 20)
        Me.SS_FState3.TabIndex = 2125
        Me.SS_FState3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_FState4.AutoEllipsis = True
        Me.SS_FState4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_FState4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_FState4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_FState4.Location = New System.Drawing.Point(786, 125)
        Me.SS_FState4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_FState4.Name = "SS_FState4"
        Me.SS_FState4.Size = New System.Drawing.Size(106, 20)
        Me.SS_FState4.TabIndex = 2126
        Me.SS_FState4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_FState5.AutoEllipsis = True
        Me.SS_FState5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_FState5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_FState5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_FState5.Location = New System.Drawing.Point(786, 151)
        Me.SS_FState5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_FState5.Name = "SS_FState5"
        Me.SS_FState5.Size = New System.Drawing.Size(106, 20)
        Me.SS_FState5.TabIndex = 2127
        Me.SS_FState5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_FState6.AutoEllipsis = True
        Me.SS_FState6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_FState6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_FState6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_FState6.Location = New System.Drawing.Point(786, 177)
        Me.SS_FState6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_FState6.Name = "SS_FState6"
        Me.SS_FState6.Size = New System.Drawing.Size(106, 20)
        Me.SS_FState6.TabIndex = 2128
        Me.SS_FState6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_FState7.AutoEllipsis = True
        Me.SS_FState7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_FState7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_FState7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_FState7.Location = New System.Drawing.Point(786, 203)
        Me.SS_FState7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_FState7.Name = "SS_FState7"
        Me.SS_FState7.Size = New System.Drawing.Size(106, 20)
        Me.SS_FState7.TabIndex = 2129
        Me.SS_FState7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_FState8.AutoEllipsis = True
        Me.SS_FState8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_FState8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_FState8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_FState8.Location = New System.Drawing.Point(786, 229)
        Me.SS_FState8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_FState8.Name = "SS_FState8"
        Me.SS_FState8.Size = New System.Drawing.Size(106, 20)
        Me.SS_FState8.TabIndex = 2130
        Me.SS_FState8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_FState9.AutoEllipsis = True
        Me.SS_FState9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_FState9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_FState9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_FState9.Location = New System.Drawing.Point(786, 255)
        Me.SS_FState9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_FState9.Name = "SS_FState9"
        Me.SS_FState9.Size = New System.Drawing.Size(106, 20)
        Me.SS_FState9.TabIndex = 2131
        Me.SS_FState9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_FState10.AutoEllipsis = True
        Me.SS_FState10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_FState10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_FState10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_FState10.Location = New System.Drawing.Point(786, 281)
        Me.SS_FState10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_FState10.Name = "SS_FState10"
        Me.SS_FState10.Size = New System.Drawing.Size(106, 20)
        Me.SS_FState10.TabIndex = 2132
        Me.SS_FState10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Economy1.AutoEllipsis = True
        Me.SS_Economy1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Economy1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Economy1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Economy1.Location = New System.Drawing.Point(900, 47)
        Me.SS_Economy1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Economy1.Name = "SS_Economy1"
        Me.SS_Economy1.Size = New System.Drawing.Size(106, 20)
        Me.SS_Economy1.TabIndex = 2134
        Me.SS_Economy1.Text = "AGRICULTURE"
        Me.SS_Economy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Economy2.AutoEllipsis = True
        Me.SS_Economy2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Economy2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Economy2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Economy2.Location = New System.Drawing.Point(900, 73)
        Me.SS_Economy2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Economy2.Name = "SS_Economy2"
        Me.SS_Economy2.Size = New System.Drawing.Size(106, 20)
        Me.SS_Economy2.TabIndex = 2133
        Me.SS_Economy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Economy3.AutoEllipsis = True
        Me.SS_Economy3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Economy3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Economy3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Economy3.Location = New System.Drawing.Point(900, 99)
        Me.SS_Economy3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Economy3.Name = "SS_Economy3"
        Me.SS_Economy3.Size = New System.Drawing.Size(106, 20)
        Me.SS_Economy3.TabIndex = 2135
        Me.SS_Economy3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Economy4.AutoEllipsis = True
        Me.SS_Economy4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Economy4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Economy4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Economy4.Location = New System.Drawing.Point(900, 125)
        Me.SS_Economy4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Economy4.Name = "SS_Economy4"
        Me.SS_Economy4.Size = New System.Drawing.Size(106, 20)
        Me.SS_Economy4.TabIndex = 2136
        Me.SS_Economy4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Economy5.AutoEllipsis = True
        Me.SS_Economy5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Economy5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Economy5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Economy5.Location = New System.Drawing.Point(900, 151)
        Me.SS_Economy5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Economy5.Name = "SS_Economy5"
        Me.SS_Economy5.Size = New System.Drawing.Size(106, 20)
        Me.SS_Economy5.TabIndex = 2137
        Me.SS_Economy5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Economy6.AutoEllipsis = True
        Me.SS_Economy6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Economy6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Economy6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Economy6.Location = New System.Drawing.Point(900, 177)
        Me.SS_Economy6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Economy6.Name = "SS_Economy6"
        Me.SS_Economy6.Size = New System.Drawing.Size(106, 20)
        Me.SS_Economy6.TabIndex = 2138
        Me.SS_Economy6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Economy7.AutoEllipsis = True
        Me.SS_Economy7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Economy7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Economy7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Economy7.Location = New System.Drawing.Point(900, 203)
        Me.SS_Economy7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Economy7.Name = "SS_Economy7"
        Me.SS_Economy7.Size = New System.Drawing.Size(106, 20)
        Me.SS_Economy7.TabIndex = 2139
        Me.SS_Economy7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Economy8.AutoEllipsis = True
        Me.SS_Economy8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Economy8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Economy8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Economy8.Location = New System.Drawing.Point(900, 229)
        Me.SS_Economy8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Economy8.Name = "SS_Economy8"
        Me.SS_Economy8.Size = New System.Drawing.Size(106, 20)
        Me.SS_Economy8.TabIndex = 2140
        Me.SS_Economy8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Economy9.AutoEllipsis = True
        Me.SS_Economy9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Economy9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Economy9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Economy9.Location = New System.Drawing.Point(900, 255)
        Me.SS_Economy9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Economy9.Name = "SS_Economy9"
        Me.SS_Economy9.Size = New System.Drawing.Size(106, 20)
        Me.SS_Economy9.TabIndex = 2141
        Me.SS_Economy9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Economy10.AutoEllipsis = True
        Me.SS_Economy10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Economy10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Economy10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Economy10.Location = New System.Drawing.Point(900, 281)
        Me.SS_Economy10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Economy10.Name = "SS_Economy10"
        Me.SS_Economy10.Size = New System.Drawing.Size(106, 20)
        Me.SS_Economy10.TabIndex = 2142
        Me.SS_Economy10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FRM_StarSystems.BackColor = System.Drawing.Color.Black
        Me.FRM_StarSystems.Controls.Add(Me.SS_Locs11)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Locs10)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Locs9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Locs8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Locs7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Locs6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Locs5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Locs4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Locs3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Locs2)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_Locations)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Locs1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_PIC_All11)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Economy11)
        Me.FRM_StarSystems.Controls.Add(Me.SS_FState11)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Security11)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Population11)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Visits11)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Distance11)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Explore11)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarClass11)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarName11)
        Me.FRM_StarSystems.Controls.Add(Me.SS_PIC_All10)
        Me.FRM_StarSystems.Controls.Add(Me.SS_PIC_All9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Economy10)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Economy9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Economy8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Economy7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Economy6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Economy5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Economy4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Economy3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Economy2)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Economy1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_FState10)
        Me.FRM_StarSystems.Controls.Add(Me.SS_FState9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_FState8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_FState7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_FState6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_FState5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_FState4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_FState3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_FState2)
        Me.FRM_StarSystems.Controls.Add(Me.SS_FState1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Security10)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Security9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Security8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Security7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Security6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Security5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Security4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Security3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Security2)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Security1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Population10)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Population9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Population8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Population7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Population6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Population5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Population4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Population3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Population2)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Population1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_PIC_All8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_PIC_All7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_PIC_All6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_PIC_All5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_PIC_All4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_PIC_All3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_PIC_All2)
        Me.FRM_StarSystems.Controls.Add(Me.SS_PIC_All1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_PIC_Allegiance)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_Economy)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_FState)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_Security)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_Distance)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_Visits)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_StarClass)
        Me.FRM_StarSystems.Controls.Add(Me.Label6)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_Population)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_Exploration)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_StarName)
        Me.FRM_StarSystems.Controls.Add(Me.BTN_FilterSystems)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Visits10)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Distance10)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Explore10)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarClass10)
        Me.FRM_StarSystems.Controls.Add(Me.SB_StarSystems)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Visits9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Visits8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Visits7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Visits6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Visits5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Visits4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Visits3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Visits2)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Visits1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Distance9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Distance8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Distance7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Distance6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Distance5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Distance4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Distance3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Distance2)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Distance1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Explore9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Explore8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Explore7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Explore6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Explore5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Explore4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Explore3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Explore2)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Explore1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarClass9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarClass8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarClass7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarClass6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarClass5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarClass4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarClass3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarClass2)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarClass1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarName10)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarName9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarName8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarName7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarName6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarName5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarName4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarName3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarName2)
        Me.FRM_StarSystems.Controls.Add(Me.SS_StarName1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Back11)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Back10)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Back9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Back8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Back7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Back6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Back5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Back4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Back3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Back2)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Back1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Highlight)
        Me.FRM_StarSystems.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_StarSystems.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_StarSystems.Location = New System.Drawing.Point(13, 155)
        Me.FRM_StarSystems.Name = "FRM_StarSystems"
        Me.FRM_StarSystems.Size = New System.Drawing.Size(1186, 338)
        Me.FRM_StarSystems.TabIndex = 1194
        Me.FRM_StarSystems.TabStop = False
        Me.SS_Locs11.AutoEllipsis = True
        Me.SS_Locs11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Locs11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Locs11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Locs11.Location = New System.Drawing.Point(650, 307)
        Me.SS_Locs11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Locs11.Name = "SS_Locs11"
        Me.SS_Locs11.Size = New System.Drawing.Size(40, 20)
        Me.SS_Locs11.TabIndex = 2179
        Me.SS_Locs11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Locs10.AutoEllipsis = True
        Me.SS_Locs10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Locs10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Locs10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Locs10.Location = New System.Drawing.Point(650, 281)
        Me.SS_Locs10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Locs10.Name = "SS_Locs10"
        Me.SS_Locs10.Size = New System.Drawing.Size(40, 20)
        Me.SS_Locs10.TabIndex = 2178
        Me.SS_Locs10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Locs9.AutoEllipsis = True
        Me.SS_Locs9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Locs9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Locs9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Locs9.Location = New System.Drawing.Point(650, 255)
        Me.SS_Locs9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Locs9.Name = "SS_Locs9"
        Me.SS_Locs9.Size = New System.Drawing.Size(40, 20)
        Me.SS_Locs9.TabIndex = 2177
        Me.SS_Locs9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Locs8.AutoEllipsis = True
        Me.SS_Locs8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Locs8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Locs8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Locs8.Location = New System.Drawing.Point(650, 229)
        Me.SS_Locs8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Locs8.Name = "SS_Locs8"
        Me.SS_Locs8.Size = New System.Drawing.Size(40, 20)
        Me.SS_Locs8.TabIndex = 2176
        Me.SS_Locs8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Locs7.AutoEllipsis = True
        Me.SS_Locs7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Locs7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Locs7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Locs7.Location = New System.Drawing.Point(650, 203)
        Me.SS_Locs7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Locs7.Name = "SS_Locs7"
        Me.SS_Locs7.Size = New System.Drawing.Size(40, 20)
        Me.SS_Locs7.TabIndex = 2175
        Me.SS_Locs7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Locs6.AutoEllipsis = True
        Me.SS_Locs6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Locs6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Locs6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Locs6.Location = New System.Drawing.Point(650, 177)
        Me.SS_Locs6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Locs6.Name = "SS_Locs6"
        Me.SS_Locs6.Size = New System.Drawing.Size(40, 20)
        Me.SS_Locs6.TabIndex = 2174
        Me.SS_Locs6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Locs5.AutoEllipsis = True
        Me.SS_Locs5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Locs5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Locs5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Locs5.Location = New System.Drawing.Point(650, 151)
        Me.SS_Locs5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Locs5.Name = "SS_Locs5"
        Me.SS_Locs5.Size = New System.Drawing.Size(40, 20)
        Me.SS_Locs5.TabIndex = 2173
        Me.SS_Locs5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Locs4.AutoEllipsis = True
        Me.SS_Locs4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Locs4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Locs4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Locs4.Location = New System.Drawing.Point(650, 125)
        Me.SS_Locs4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Locs4.Name = "SS_Locs4"
        Me.SS_Locs4.Size = New System.Drawing.Size(40, 20)
        Me.SS_Locs4.TabIndex = 2172
        Me.SS_Locs4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Locs3.AutoEllipsis = True
        Me.SS_Locs3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Locs3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Locs3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Locs3.Location = New System.Drawing.Point(650, 99)
        Me.SS_Locs3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Locs3.Name = "SS_Locs3"
        Me.SS_Locs3.Size = New System.Drawing.Size(40, 20)
        Me.SS_Locs3.TabIndex = 2171
        Me.SS_Locs3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SS_Locs2.AutoEllipsis = True
        Me.SS_Locs2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Locs2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Locs2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Locs2.Location = New System.Drawing.Point(650, 73)
        Me.SS_Locs2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Locs2.Name = "SS_Locs2"
        Me.SS_Locs2.Size = New System.Drawing.Size(40, 20)
        Me.SS_Locs2.TabIndex = 2170
        Me.SS_Locs2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SRT_SS_Locations.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SRT_SS_Locations.Image = My.Resources.Resources.Location_on
        Me.SRT_SS_Locations.Location = New System.Drawing.Point(650, 18)
        Me.SRT_SS_Locations.Name = "SRT_SS_Locations"
        Me.SRT_SS_Locations.Size = New System.Drawing.Size(40, 20)
        Me.SRT_SS_Locations.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SRT_SS_Locations.TabIndex = 2169
        Me.SRT_SS_Locations.TabStop = False
        Me.SS_Locs1.AutoEllipsis = True
    End Sub

End Class
