Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'FRM_Credits
        '
        Me.FRM_Credits.Controls.Add(Me.Bar33)
        Me.FRM_Credits.Controls.Add(Me.Bar32)
        Me.FRM_Credits.Controls.Add(Me.Bar31)
        Me.FRM_Credits.Controls.Add(Me.Bar30)
        Me.FRM_Credits.Controls.Add(Me.Bar29)
        Me.FRM_Credits.Controls.Add(Me.Bar28)
        Me.FRM_Credits.Controls.Add(Me.Bar27)
        Me.FRM_Credits.Controls.Add(Me.Bar26)
        Me.FRM_Credits.Controls.Add(Me.Bar25)
        Me.FRM_Credits.Controls.Add(Me.Bar24)
        Me.FRM_Credits.Controls.Add(Me.Bar23)
        Me.FRM_Credits.Controls.Add(Me.Bar22)
        Me.FRM_Credits.Controls.Add(Me.Bar21)
        Me.FRM_Credits.Controls.Add(Me.Bar20)
        Me.FRM_Credits.Controls.Add(Me.Bar19)
        Me.FRM_Credits.Controls.Add(Me.Bar18)
        Me.FRM_Credits.Controls.Add(Me.Bar17)
        Me.FRM_Credits.Controls.Add(Me.Bar16)
        Me.FRM_Credits.Controls.Add(Me.Bar15)
        Me.FRM_Credits.Controls.Add(Me.Bar14)
        Me.FRM_Credits.Controls.Add(Me.Bar13)
        Me.FRM_Credits.Controls.Add(Me.Bar12)
        Me.FRM_Credits.Controls.Add(Me.Bar11)
        Me.FRM_Credits.Controls.Add(Me.Bar10)
        Me.FRM_Credits.Controls.Add(Me.Bar9)
        Me.FRM_Credits.Controls.Add(Me.Bar8)
        Me.FRM_Credits.Controls.Add(Me.Bar7)
        Me.FRM_Credits.Controls.Add(Me.Bar6)
        Me.FRM_Credits.Controls.Add(Me.Bar5)
        Me.FRM_Credits.Controls.Add(Me.Bar4)
        Me.FRM_Credits.Controls.Add(Me.Bar3)
        Me.FRM_Credits.Controls.Add(Me.TXT_MaxValue)
        Me.FRM_Credits.Controls.Add(Me.Bar2)
        Me.FRM_Credits.Controls.Add(Me.Bar1)
        Me.FRM_Credits.Controls.Add(Me.YLine)
        Me.FRM_Credits.Controls.Add(Me.Label9)
        Me.FRM_Credits.Controls.Add(Me.Label60)
        Me.FRM_Credits.Controls.Add(Me.BTN_SessionSave)
        Me.FRM_Credits.Controls.Add(Me.BTN_SessionLoad)
        Me.FRM_Credits.Controls.Add(Me.Value_Crew)
        Me.FRM_Credits.Controls.Add(Me.TXT_Crew)
        Me.FRM_Credits.Controls.Add(Me.Label64)
        Me.FRM_Credits.Controls.Add(Me.Label65)
        Me.FRM_Credits.Controls.Add(Me.Label66)
        Me.FRM_Credits.Controls.Add(Me.Value_Loan)
        Me.FRM_Credits.Controls.Add(Me.TXT_Loan)
        Me.FRM_Credits.Controls.Add(Me.Value_Fine)
        Me.FRM_Credits.Controls.Add(Me.Value_Refuel)
        Me.FRM_Credits.Controls.Add(Me.Value_Repair)
        Me.FRM_Credits.Controls.Add(Me.Value_Restock)
        Me.FRM_Credits.Controls.Add(Me.Value_Module)
        Me.FRM_Credits.Controls.Add(Me.Value_Shipyard)
        Me.FRM_Credits.Controls.Add(Me.TXT_Expenses)
        Me.FRM_Credits.Controls.Add(Me.TXT_Fine)
        Me.FRM_Credits.Controls.Add(Me.TXT_Refuel)
        Me.FRM_Credits.Controls.Add(Me.TXT_Repair)
        Me.FRM_Credits.Controls.Add(Me.TXT_Restock)
        Me.FRM_Credits.Controls.Add(Me.TXT_Module)
        Me.FRM_Credits.Controls.Add(Me.TXT_Shipyard)
        Me.FRM_Credits.Controls.Add(Me.TXT_pHour)
        Me.FRM_Credits.Controls.Add(Me.Value_pHour)
        Me.FRM_Credits.Controls.Add(Me.TXT_Balance)
        Me.FRM_Credits.Controls.Add(Me.TXT_Cash)
        Me.FRM_Credits.Controls.Add(Me.Label78)
        Me.FRM_Credits.Controls.Add(Me.Value_Cash)
        Me.FRM_Credits.Controls.Add(Me.TXT_Exps)
        Me.FRM_Credits.Controls.Add(Me.Value_Exps)
        Me.FRM_Credits.Controls.Add(Me.TXT_Revs)
        Me.FRM_Credits.Controls.Add(Me.Value_Revs)
        Me.FRM_Credits.Controls.Add(Me.TXT_Powerplay)
        Me.FRM_Credits.Controls.Add(Me.Value_Powerplay)
        Me.FRM_Credits.Controls.Add(Me.TXT_Revenues)
        Me.FRM_Credits.Controls.Add(Me.TXT_Smuggling)
        Me.FRM_Credits.Controls.Add(Me.TXT_CombatZone)
        Me.FRM_Credits.Controls.Add(Me.TXT_Trade)
        Me.FRM_Credits.Controls.Add(Me.TXT_Exploration)
        Me.FRM_Credits.Controls.Add(Me.Value_Smuggling)
        Me.FRM_Credits.Controls.Add(Me.Value_CombatZone)
        Me.FRM_Credits.Controls.Add(Me.TXT_Mission)
        Me.FRM_Credits.Controls.Add(Me.Value_Trade)
        Me.FRM_Credits.Controls.Add(Me.Value_Exploration)
        Me.FRM_Credits.Controls.Add(Me.TXT_Bounty)
        Me.FRM_Credits.Controls.Add(Me.Value_Mission)
        Me.FRM_Credits.Controls.Add(Me.Value_Bounty)
        Me.FRM_Credits.Controls.Add(Me.TXT_CreditSummary)
        Me.FRM_Credits.Controls.Add(Me.TXT_Notes)
        Me.FRM_Credits.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Credits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Credits.Location = New System.Drawing.Point(338, 46)
        Me.FRM_Credits.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Credits.Name = "FRM_Credits"
        Me.FRM_Credits.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Credits.Size = New System.Drawing.Size(1848, 1000)
        Me.FRM_Credits.TabIndex = 1322
        Me.FRM_Credits.TabStop = False
        Me.FRM_Credits.Text = "CREDIT BALANCE"
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label162.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label162.Location = New System.Drawing.Point(618, 586)
        Me.Label162.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(585, 2)
        Me.Label162.TabIndex = 1961
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label163.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label163.Location = New System.Drawing.Point(618, 542)
        Me.Label163.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(585, 2)
        Me.Label163.TabIndex = 1960
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Gear
        '
        Me.Value_Gear.BackColor = System.Drawing.Color.Black
        Me.Value_Gear.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Gear.ForeColor = System.Drawing.Color.White
        Me.Value_Gear.Location = New System.Drawing.Point(910, 557)
        Me.Value_Gear.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Gear.Name = "Value_Gear"
        Me.Value_Gear.Size = New System.Drawing.Size(292, 31)
        Me.Value_Gear.TabIndex = 1959
        Me.Value_Gear.Text = "0"
        Me.Value_Gear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Gear
        '
        Me.TXT_Gear.AutoEllipsis = True
        Me.TXT_Gear.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Gear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Gear.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Gear.ForeColor = System.Drawing.Color.Black
        Me.TXT_Gear.Location = New System.Drawing.Point(618, 557)
        Me.TXT_Gear.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Gear.Name = "TXT_Gear"
        Me.TXT_Gear.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Gear.TabIndex = 1958
        Me.TXT_Gear.Text = "GEAR"
        Me.TXT_Gear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Travel
        '
        Me.Value_Travel.BackColor = System.Drawing.Color.Black
        Me.Value_Travel.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Travel.ForeColor = System.Drawing.Color.White
        Me.Value_Travel.Location = New System.Drawing.Point(910, 511)
        Me.Value_Travel.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Travel.Name = "Value_Travel"
        Me.Value_Travel.Size = New System.Drawing.Size(292, 31)
        Me.Value_Travel.TabIndex = 1957
        Me.Value_Travel.Text = "0"
        Me.Value_Travel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Travel
        '
        Me.TXT_Travel.AutoEllipsis = True
        Me.TXT_Travel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Travel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Travel.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Travel.ForeColor = System.Drawing.Color.Black
        Me.TXT_Travel.Location = New System.Drawing.Point(618, 511)
        Me.TXT_Travel.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Travel.Name = "TXT_Travel"
        Me.TXT_Travel.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Travel.TabIndex = 1956
        Me.TXT_Travel.Text = "TRAVEL"
        Me.TXT_Travel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label83.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(618, 403)
        Me.Label83.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(585, 2)
        Me.Label83.TabIndex = 1955
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label84.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(618, 357)
        Me.Label84.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(585, 2)
        Me.Label84.TabIndex = 1954
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label85.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(618, 311)
        Me.Label85.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(585, 2)
        Me.Label85.TabIndex = 1953
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label86.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(618, 265)
        Me.Label86.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(585, 2)
        Me.Label86.TabIndex = 1952
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label87.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label87.Location = New System.Drawing.Point(618, 218)
        Me.Label87.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(585, 2)
        Me.Label87.TabIndex = 1951
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label88.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label88.Location = New System.Drawing.Point(618, 172)
        Me.Label88.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(585, 2)
        Me.Label88.TabIndex = 1950
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label136.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label136.Location = New System.Drawing.Point(618, 126)
        Me.Label136.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(585, 2)
        Me.Label136.TabIndex = 1949
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label81.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label81.Location = New System.Drawing.Point(14, 403)
        Me.Label81.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(585, 2)
        Me.Label81.TabIndex = 1948
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label79.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(618, 495)
        Me.Label79.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(585, 2)
        Me.Label79.TabIndex = 1947
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label80.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(618, 449)
        Me.Label80.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(585, 2)
        Me.Label80.TabIndex = 1946
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label76.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(1242, 486)
        Me.Label76.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(585, 2)
        Me.Label76.TabIndex = 1945
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label77.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(1242, 440)
        Me.Label77.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(585, 2)
        Me.Label77.TabIndex = 1944
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(1242, 302)
        Me.Label72.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(585, 2)
        Me.Label72.TabIndex = 1943
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label73.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(1242, 255)
        Me.Label73.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(585, 2)
        Me.Label73.TabIndex = 1942
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label70.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(14, 357)
        Me.Label70.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(585, 2)
        Me.Label70.TabIndex = 1941
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label71.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(14, 311)
        Me.Label71.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(585, 2)
        Me.Label71.TabIndex = 1940
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label67.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(14, 265)
        Me.Label67.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(585, 2)
        Me.Label67.TabIndex = 1939
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label68.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(14, 218)
        Me.Label68.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(585, 2)
        Me.Label68.TabIndex = 1938
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label63.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(14, 172)
        Me.Label63.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(585, 2)
        Me.Label63.TabIndex = 1937
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(14, 126)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(585, 2)
        Me.Label3.TabIndex = 1936
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XLine
        '
        Me.XLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.XLine.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.XLine.Location = New System.Drawing.Point(16, 957)
        Me.XLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.XLine.Name = "XLine"
        Me.XLine.Size = New System.Drawing.Size(1186, 2)
        Me.XLine.TabIndex = 1792
        Me.XLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar130
        '
        Me.Bar130.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar130.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar130.ForeColor = System.Drawing.Color.Black
        Me.Bar130.Location = New System.Drawing.Point(1194, 788)
        Me.Bar130.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar130.Name = "Bar130"
        Me.Bar130.Size = New System.Drawing.Size(4, 169)
        Me.Bar130.TabIndex = 1935
        Me.Bar130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar129
        '
        Me.Bar129.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar129.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar129.ForeColor = System.Drawing.Color.Black
        Me.Bar129.Location = New System.Drawing.Point(1185, 803)
        Me.Bar129.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar129.Name = "Bar129"
        Me.Bar129.Size = New System.Drawing.Size(4, 154)
        Me.Bar129.TabIndex = 1934
        Me.Bar129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar128
        '
        Me.Bar128.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar128.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar128.ForeColor = System.Drawing.Color.Black
        Me.Bar128.Location = New System.Drawing.Point(1176, 788)
        Me.Bar128.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar128.Name = "Bar128"
        Me.Bar128.Size = New System.Drawing.Size(4, 169)
        Me.Bar128.TabIndex = 1933
        Me.Bar128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar127
        '
        Me.Bar127.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar127.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar127.ForeColor = System.Drawing.Color.Black
        Me.Bar127.Location = New System.Drawing.Point(1167, 803)
        Me.Bar127.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar127.Name = "Bar127"
        Me.Bar127.Size = New System.Drawing.Size(4, 154)
        Me.Bar127.TabIndex = 1932
        Me.Bar127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar126
        '
        Me.Bar126.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar126.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar126.ForeColor = System.Drawing.Color.Black
        Me.Bar126.Location = New System.Drawing.Point(1158, 788)
        Me.Bar126.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar126.Name = "Bar126"
        Me.Bar126.Size = New System.Drawing.Size(4, 169)
        Me.Bar126.TabIndex = 1931
        Me.Bar126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar125
        '
        Me.Bar125.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar125.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar125.ForeColor = System.Drawing.Color.Black
        Me.Bar125.Location = New System.Drawing.Point(1149, 803)
        Me.Bar125.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar125.Name = "Bar125"
        Me.Bar125.Size = New System.Drawing.Size(4, 154)
        Me.Bar125.TabIndex = 1930
        Me.Bar125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar124
        '
        Me.Bar124.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar124.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar124.ForeColor = System.Drawing.Color.Black
        Me.Bar124.Location = New System.Drawing.Point(1140, 788)
        Me.Bar124.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar124.Name = "Bar124"
        Me.Bar124.Size = New System.Drawing.Size(4, 169)
        Me.Bar124.TabIndex = 1929
        Me.Bar124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar123
        '
        Me.Bar123.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar123.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar123.ForeColor = System.Drawing.Color.Black
        Me.Bar123.Location = New System.Drawing.Point(1131, 803)
        Me.Bar123.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar123.Name = "Bar123"
        Me.Bar123.Size = New System.Drawing.Size(4, 154)
        Me.Bar123.TabIndex = 1928
        Me.Bar123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar122
        '
        Me.Bar122.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar122.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar122.ForeColor = System.Drawing.Color.Black
        Me.Bar122.Location = New System.Drawing.Point(1122, 788)
        Me.Bar122.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar122.Name = "Bar122"
        Me.Bar122.Size = New System.Drawing.Size(4, 169)
        Me.Bar122.TabIndex = 1927
        Me.Bar122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar121
        '
        Me.Bar121.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar121.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar121.ForeColor = System.Drawing.Color.Black
        Me.Bar121.Location = New System.Drawing.Point(1113, 803)
        Me.Bar121.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar121.Name = "Bar121"
        Me.Bar121.Size = New System.Drawing.Size(4, 154)
        Me.Bar121.TabIndex = 1926
        Me.Bar121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar120
        '
        Me.Bar120.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar120.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar120.ForeColor = System.Drawing.Color.Black
        Me.Bar120.Location = New System.Drawing.Point(1104, 788)
        Me.Bar120.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar120.Name = "Bar120"
        Me.Bar120.Size = New System.Drawing.Size(4, 169)
        Me.Bar120.TabIndex = 1925
        Me.Bar120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar119
        '
        Me.Bar119.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar119.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar119.ForeColor = System.Drawing.Color.Black
        Me.Bar119.Location = New System.Drawing.Point(1095, 803)
        Me.Bar119.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar119.Name = "Bar119"
        Me.Bar119.Size = New System.Drawing.Size(4, 154)
        Me.Bar119.TabIndex = 1924
        Me.Bar119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar118
        '
        Me.Bar118.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar118.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar118.ForeColor = System.Drawing.Color.Black
        Me.Bar118.Location = New System.Drawing.Point(1086, 788)
        Me.Bar118.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar118.Name = "Bar118"
        Me.Bar118.Size = New System.Drawing.Size(4, 169)
        Me.Bar118.TabIndex = 1923
        Me.Bar118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar117
        '
        Me.Bar117.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar117.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar117.ForeColor = System.Drawing.Color.Black
        Me.Bar117.Location = New System.Drawing.Point(1077, 803)
        Me.Bar117.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar117.Name = "Bar117"
        Me.Bar117.Size = New System.Drawing.Size(4, 154)
        Me.Bar117.TabIndex = 1922
        Me.Bar117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar116
        '
        Me.Bar116.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar116.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar116.ForeColor = System.Drawing.Color.Black
        Me.Bar116.Location = New System.Drawing.Point(1068, 788)
        Me.Bar116.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar116.Name = "Bar116"
        Me.Bar116.Size = New System.Drawing.Size(4, 169)
        Me.Bar116.TabIndex = 1921
        Me.Bar116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar115
        '
        Me.Bar115.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar115.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar115.ForeColor = System.Drawing.Color.Black
        Me.Bar115.Location = New System.Drawing.Point(1059, 803)
        Me.Bar115.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar115.Name = "Bar115"
        Me.Bar115.Size = New System.Drawing.Size(4, 154)
        Me.Bar115.TabIndex = 1920
        Me.Bar115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line_SessionValues
        '
        Me.Line_SessionValues.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line_SessionValues.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line_SessionValues.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line_SessionValues.Location = New System.Drawing.Point(1240, 645)
        Me.Line_SessionValues.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Line_SessionValues.Name = "Line_SessionValues"
        Me.Line_SessionValues.Size = New System.Drawing.Size(585, 3)
        Me.Line_SessionValues.TabIndex = 1918
        Me.Line_SessionValues.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SessionValues
        '
        Me.TXT_SessionValues.BackColor = System.Drawing.Color.Black
        Me.TXT_SessionValues.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SessionValues.ForeColor = System.Drawing.Color.White
        Me.TXT_SessionValues.Location = New System.Drawing.Point(1240, 603)
        Me.TXT_SessionValues.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_SessionValues.Name = "TXT_SessionValues"
        Me.TXT_SessionValues.Size = New System.Drawing.Size(585, 45)
        Me.TXT_SessionValues.TabIndex = 1919
        Me.TXT_SessionValues.Text = "SESSION VALUES"
        Me.TXT_SessionValues.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SessionStats
        '
        Me.BTN_SessionStats.BackColor = System.Drawing.Color.Black
        Me.BTN_SessionStats.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SessionStats.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SessionStats.ForeColor = System.Drawing.Color.White
        Me.BTN_SessionStats.Location = New System.Drawing.Point(1542, 95)
        Me.BTN_SessionStats.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_SessionStats.Name = "BTN_SessionStats"
        Me.BTN_SessionStats.Size = New System.Drawing.Size(284, 30)
        Me.BTN_SessionStats.TabIndex = 1917
        Me.BTN_SessionStats.Text = "SESSION VALUES"
        Me.BTN_SessionStats.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_TotalStats
        '
        Me.BTN_TotalStats.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_TotalStats.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_TotalStats.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_TotalStats.ForeColor = System.Drawing.Color.Black
        Me.BTN_TotalStats.Location = New System.Drawing.Point(1242, 95)
        Me.BTN_TotalStats.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_TotalStats.Name = "BTN_TotalStats"
        Me.BTN_TotalStats.Size = New System.Drawing.Size(284, 30)
        Me.BTN_TotalStats.TabIndex = 1916
        Me.BTN_TotalStats.Text = "TOTAL VALUES"
        Me.BTN_TotalStats.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(1242, 78)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(585, 3)
        Me.Label2.TabIndex = 1914
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Display
        '
        Me.TXT_Display.BackColor = System.Drawing.Color.Black
        Me.TXT_Display.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Display.ForeColor = System.Drawing.Color.White
        Me.TXT_Display.Location = New System.Drawing.Point(1242, 37)
        Me.TXT_Display.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Display.Name = "TXT_Display"
        Me.TXT_Display.Size = New System.Drawing.Size(585, 45)
        Me.TXT_Display.TabIndex = 1915
        Me.TXT_Display.Text = "DISPLAY"
        Me.TXT_Display.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Donation
        '
        Me.Value_Donation.BackColor = System.Drawing.Color.Black
        Me.Value_Donation.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Donation.ForeColor = System.Drawing.Color.White
        Me.Value_Donation.Location = New System.Drawing.Point(910, 465)
        Me.Value_Donation.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Donation.Name = "Value_Donation"
        Me.Value_Donation.Size = New System.Drawing.Size(292, 31)
        Me.Value_Donation.TabIndex = 1912
        Me.Value_Donation.Text = "0"
        Me.Value_Donation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Donation
        '
        Me.TXT_Donation.AutoEllipsis = True
        Me.TXT_Donation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Donation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TXT_Donation.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Donation.ForeColor = System.Drawing.Color.Black
        Me.TXT_Donation.Location = New System.Drawing.Point(618, 465)
        Me.TXT_Donation.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Donation.Name = "TXT_Donation"
        Me.TXT_Donation.Size = New System.Drawing.Size(292, 31)
        Me.TXT_Donation.TabIndex = 1911
        Me.TXT_Donation.Text = "DONATION"
        Me.TXT_Donation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar114
        '
        Me.Bar114.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar114.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar114.ForeColor = System.Drawing.Color.Black
        Me.Bar114.Location = New System.Drawing.Point(1050, 788)
        Me.Bar114.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar114.Name = "Bar114"
        Me.Bar114.Size = New System.Drawing.Size(4, 169)
        Me.Bar114.TabIndex = 1909
        Me.Bar114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar113
        '
        Me.Bar113.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar113.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar113.ForeColor = System.Drawing.Color.Black
        Me.Bar113.Location = New System.Drawing.Point(1041, 803)
        Me.Bar113.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar113.Name = "Bar113"
        Me.Bar113.Size = New System.Drawing.Size(4, 154)
        Me.Bar113.TabIndex = 1908
        Me.Bar113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar112
        '
        Me.Bar112.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar112.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar112.ForeColor = System.Drawing.Color.Black
        Me.Bar112.Location = New System.Drawing.Point(1032, 788)
        Me.Bar112.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar112.Name = "Bar112"
        Me.Bar112.Size = New System.Drawing.Size(4, 169)
        Me.Bar112.TabIndex = 1907
        Me.Bar112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar111
        '
        Me.Bar111.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar111.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar111.ForeColor = System.Drawing.Color.Black
        Me.Bar111.Location = New System.Drawing.Point(1023, 803)
        Me.Bar111.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar111.Name = "Bar111"
        Me.Bar111.Size = New System.Drawing.Size(4, 154)
        Me.Bar111.TabIndex = 1906
        Me.Bar111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar110
        '
        Me.Bar110.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar110.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar110.ForeColor = System.Drawing.Color.Black
        Me.Bar110.Location = New System.Drawing.Point(1014, 788)
        Me.Bar110.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar110.Name = "Bar110"
        Me.Bar110.Size = New System.Drawing.Size(4, 169)
        Me.Bar110.TabIndex = 1905
        Me.Bar110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar109
        '
        Me.Bar109.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar109.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar109.ForeColor = System.Drawing.Color.Black
        Me.Bar109.Location = New System.Drawing.Point(1005, 803)
        Me.Bar109.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar109.Name = "Bar109"
        Me.Bar109.Size = New System.Drawing.Size(4, 154)
        Me.Bar109.TabIndex = 1904
        Me.Bar109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar108
        '
        Me.Bar108.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar108.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar108.ForeColor = System.Drawing.Color.Black
        Me.Bar108.Location = New System.Drawing.Point(996, 788)
        Me.Bar108.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar108.Name = "Bar108"
        Me.Bar108.Size = New System.Drawing.Size(4, 169)
        Me.Bar108.TabIndex = 1903
        Me.Bar108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar107
        '
        Me.Bar107.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar107.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar107.ForeColor = System.Drawing.Color.Black
        Me.Bar107.Location = New System.Drawing.Point(987, 803)
        Me.Bar107.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar107.Name = "Bar107"
        Me.Bar107.Size = New System.Drawing.Size(4, 154)
        Me.Bar107.TabIndex = 1902
        Me.Bar107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar106
        '
        Me.Bar106.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar106.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar106.ForeColor = System.Drawing.Color.Black
        Me.Bar106.Location = New System.Drawing.Point(978, 788)
        Me.Bar106.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar106.Name = "Bar106"
        Me.Bar106.Size = New System.Drawing.Size(4, 169)
        Me.Bar106.TabIndex = 1901
        Me.Bar106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar105
        '
        Me.Bar105.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar105.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar105.ForeColor = System.Drawing.Color.Black
        Me.Bar105.Location = New System.Drawing.Point(969, 803)
        Me.Bar105.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar105.Name = "Bar105"
        Me.Bar105.Size = New System.Drawing.Size(4, 154)
        Me.Bar105.TabIndex = 1900
        Me.Bar105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar104
        '
        Me.Bar104.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar104.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar104.ForeColor = System.Drawing.Color.Black
        Me.Bar104.Location = New System.Drawing.Point(960, 788)
        Me.Bar104.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar104.Name = "Bar104"
        Me.Bar104.Size = New System.Drawing.Size(4, 169)
        Me.Bar104.TabIndex = 1899
        Me.Bar104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar103
        '
        Me.Bar103.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar103.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar103.ForeColor = System.Drawing.Color.Black
        Me.Bar103.Location = New System.Drawing.Point(951, 803)
        Me.Bar103.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar103.Name = "Bar103"
        Me.Bar103.Size = New System.Drawing.Size(4, 154)
        Me.Bar103.TabIndex = 1898
        Me.Bar103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar102
        '
        Me.Bar102.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar102.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar102.ForeColor = System.Drawing.Color.Black
        Me.Bar102.Location = New System.Drawing.Point(942, 788)
        Me.Bar102.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar102.Name = "Bar102"
        Me.Bar102.Size = New System.Drawing.Size(4, 169)
        Me.Bar102.TabIndex = 1897
        Me.Bar102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar101
        '
        Me.Bar101.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar101.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar101.ForeColor = System.Drawing.Color.Black
        Me.Bar101.Location = New System.Drawing.Point(933, 803)
        Me.Bar101.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar101.Name = "Bar101"
        Me.Bar101.Size = New System.Drawing.Size(4, 154)
        Me.Bar101.TabIndex = 1896
        Me.Bar101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar100
        '
        Me.Bar100.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar100.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar100.ForeColor = System.Drawing.Color.Black
        Me.Bar100.Location = New System.Drawing.Point(924, 788)
        Me.Bar100.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar100.Name = "Bar100"
        Me.Bar100.Size = New System.Drawing.Size(4, 169)
        Me.Bar100.TabIndex = 1895
        Me.Bar100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar99
        '
        Me.Bar99.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar99.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar99.ForeColor = System.Drawing.Color.Black
        Me.Bar99.Location = New System.Drawing.Point(915, 803)
        Me.Bar99.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar99.Name = "Bar99"
        Me.Bar99.Size = New System.Drawing.Size(4, 154)
        Me.Bar99.TabIndex = 1894
        Me.Bar99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar98
        '
        Me.Bar98.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar98.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar98.ForeColor = System.Drawing.Color.Black
        Me.Bar98.Location = New System.Drawing.Point(906, 788)
        Me.Bar98.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar98.Name = "Bar98"
        Me.Bar98.Size = New System.Drawing.Size(4, 169)
        Me.Bar98.TabIndex = 1893
        Me.Bar98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar97
        '
        Me.Bar97.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar97.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar97.ForeColor = System.Drawing.Color.Black
        Me.Bar97.Location = New System.Drawing.Point(897, 803)
        Me.Bar97.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar97.Name = "Bar97"
        Me.Bar97.Size = New System.Drawing.Size(4, 154)
        Me.Bar97.TabIndex = 1892
        Me.Bar97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar96
        '
        Me.Bar96.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar96.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar96.ForeColor = System.Drawing.Color.Black
        Me.Bar96.Location = New System.Drawing.Point(888, 788)
        Me.Bar96.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar96.Name = "Bar96"
        Me.Bar96.Size = New System.Drawing.Size(4, 169)
        Me.Bar96.TabIndex = 1891
        Me.Bar96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar95
        '
        Me.Bar95.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar95.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar95.ForeColor = System.Drawing.Color.Black
        Me.Bar95.Location = New System.Drawing.Point(879, 803)
        Me.Bar95.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar95.Name = "Bar95"
        Me.Bar95.Size = New System.Drawing.Size(4, 154)
        Me.Bar95.TabIndex = 1890
        Me.Bar95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar94
        '
        Me.Bar94.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar94.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar94.ForeColor = System.Drawing.Color.Black
        Me.Bar94.Location = New System.Drawing.Point(870, 788)
        Me.Bar94.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar94.Name = "Bar94"
        Me.Bar94.Size = New System.Drawing.Size(4, 169)
        Me.Bar94.TabIndex = 1889
        Me.Bar94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar93
        '
        Me.Bar93.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar93.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar93.ForeColor = System.Drawing.Color.Black
        Me.Bar93.Location = New System.Drawing.Point(861, 803)
        Me.Bar93.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar93.Name = "Bar93"
        Me.Bar93.Size = New System.Drawing.Size(4, 154)
        Me.Bar93.TabIndex = 1888
        Me.Bar93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar92
        '
        Me.Bar92.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar92.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar92.ForeColor = System.Drawing.Color.Black
        Me.Bar92.Location = New System.Drawing.Point(852, 788)
        Me.Bar92.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar92.Name = "Bar92"
        Me.Bar92.Size = New System.Drawing.Size(4, 169)
        Me.Bar92.TabIndex = 1887
        Me.Bar92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar91
        '
        Me.Bar91.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar91.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar91.ForeColor = System.Drawing.Color.Black
        Me.Bar91.Location = New System.Drawing.Point(843, 803)
        Me.Bar91.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar91.Name = "Bar91"
        Me.Bar91.Size = New System.Drawing.Size(4, 154)
        Me.Bar91.TabIndex = 1886
        Me.Bar91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar90
        '
        Me.Bar90.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar90.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar90.ForeColor = System.Drawing.Color.Black
        Me.Bar90.Location = New System.Drawing.Point(834, 788)
        Me.Bar90.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar90.Name = "Bar90"
        Me.Bar90.Size = New System.Drawing.Size(4, 169)
        Me.Bar90.TabIndex = 1885
        Me.Bar90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar89
        '
        Me.Bar89.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar89.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar89.ForeColor = System.Drawing.Color.Black
        Me.Bar89.Location = New System.Drawing.Point(825, 803)
        Me.Bar89.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar89.Name = "Bar89"
        Me.Bar89.Size = New System.Drawing.Size(4, 154)
        Me.Bar89.TabIndex = 1884
        Me.Bar89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar88
        '
        Me.Bar88.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar88.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar88.ForeColor = System.Drawing.Color.Black
        Me.Bar88.Location = New System.Drawing.Point(816, 788)
        Me.Bar88.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar88.Name = "Bar88"
        Me.Bar88.Size = New System.Drawing.Size(4, 169)
        Me.Bar88.TabIndex = 1883
        Me.Bar88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar87
        '
        Me.Bar87.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar87.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar87.ForeColor = System.Drawing.Color.Black
        Me.Bar87.Location = New System.Drawing.Point(807, 803)
        Me.Bar87.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar87.Name = "Bar87"
        Me.Bar87.Size = New System.Drawing.Size(4, 154)
        Me.Bar87.TabIndex = 1882
        Me.Bar87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar86
        '
        Me.Bar86.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar86.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar86.ForeColor = System.Drawing.Color.Black
        Me.Bar86.Location = New System.Drawing.Point(798, 788)
        Me.Bar86.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar86.Name = "Bar86"
        Me.Bar86.Size = New System.Drawing.Size(4, 169)

    End Sub

End Class
