Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Personal))
        'Label193
        '
        Me.Label193.TabIndex = 2308
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_BountySummary
        '
        Me.TXT_BountySummary.AutoEllipsis = True
        Me.TXT_BountySummary.BackColor = System.Drawing.Color.Black
        Me.TXT_BountySummary.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_BountySummary.ForeColor = System.Drawing.Color.White
        Me.TXT_BountySummary.Location = New System.Drawing.Point(1122, 15)
        Me.TXT_BountySummary.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BountySummary.Name = "TXT_BountySummary"
        Me.TXT_BountySummary.Size = New System.Drawing.Size(702, 52)
        Me.TXT_BountySummary.TabIndex = 2305
        Me.TXT_BountySummary.Text = "BOUNTY SUMMARY"
        Me.TXT_BountySummary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label197
        '
        Me.Label197.AutoEllipsis = True
        Me.Label197.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label197.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.ForeColor = System.Drawing.Color.Black
        Me.Label197.Location = New System.Drawing.Point(1120, 172)
        Me.Label197.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(702, 2)
        Me.Label197.TabIndex = 2307
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TopBountyReward
        '
        Me.Value_TopBountyReward.AutoEllipsis = True
        Me.Value_TopBountyReward.BackColor = System.Drawing.Color.Black
        Me.Value_TopBountyReward.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TopBountyReward.ForeColor = System.Drawing.Color.White
        Me.Value_TopBountyReward.Location = New System.Drawing.Point(1473, 249)
        Me.Value_TopBountyReward.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TopBountyReward.Name = "Value_TopBountyReward"
        Me.Value_TopBountyReward.Size = New System.Drawing.Size(351, 31)
        Me.Value_TopBountyReward.TabIndex = 2302
        Me.Value_TopBountyReward.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_TotalBountiesClaimed
        '
        Me.Value_TotalBountiesClaimed.AutoEllipsis = True
        Me.Value_TotalBountiesClaimed.BackColor = System.Drawing.Color.Black
        Me.Value_TotalBountiesClaimed.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TotalBountiesClaimed.ForeColor = System.Drawing.Color.White
        Me.Value_TotalBountiesClaimed.Location = New System.Drawing.Point(1473, 195)
        Me.Value_TotalBountiesClaimed.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TotalBountiesClaimed.Name = "Value_TotalBountiesClaimed"
        Me.Value_TotalBountiesClaimed.Size = New System.Drawing.Size(351, 31)
        Me.Value_TotalBountiesClaimed.TabIndex = 2303
        Me.Value_TotalBountiesClaimed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TotalBountiesClaimed
        '
        Me.TXT_TotalBountiesClaimed.AutoEllipsis = True
        Me.TXT_TotalBountiesClaimed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TotalBountiesClaimed.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TotalBountiesClaimed.ForeColor = System.Drawing.Color.Black
        Me.TXT_TotalBountiesClaimed.Location = New System.Drawing.Point(1120, 195)
        Me.TXT_TotalBountiesClaimed.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_TotalBountiesClaimed.Name = "TXT_TotalBountiesClaimed"
        Me.TXT_TotalBountiesClaimed.Size = New System.Drawing.Size(351, 31)
        Me.TXT_TotalBountiesClaimed.TabIndex = 2300
        Me.TXT_TotalBountiesClaimed.Text = "BOUNTIES CLAIMED"
        Me.TXT_TotalBountiesClaimed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ActiveBountyValue
        '
        Me.Value_ActiveBountyValue.AutoEllipsis = True
        Me.Value_ActiveBountyValue.BackColor = System.Drawing.Color.Black
        Me.Value_ActiveBountyValue.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ActiveBountyValue.ForeColor = System.Drawing.Color.White
        Me.Value_ActiveBountyValue.Location = New System.Drawing.Point(1473, 88)
        Me.Value_ActiveBountyValue.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ActiveBountyValue.Name = "Value_ActiveBountyValue"
        Me.Value_ActiveBountyValue.Size = New System.Drawing.Size(351, 31)
        Me.Value_ActiveBountyValue.TabIndex = 2304
        Me.Value_ActiveBountyValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ActiveBountyValue
        '
        Me.TXT_ActiveBountyValue.AutoEllipsis = True
        Me.TXT_ActiveBountyValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ActiveBountyValue.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ActiveBountyValue.ForeColor = System.Drawing.Color.Black
        Me.TXT_ActiveBountyValue.Location = New System.Drawing.Point(1122, 88)
        Me.TXT_ActiveBountyValue.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ActiveBountyValue.Name = "TXT_ActiveBountyValue"
        Me.TXT_ActiveBountyValue.Size = New System.Drawing.Size(351, 31)
        Me.TXT_ActiveBountyValue.TabIndex = 2301
        Me.TXT_ActiveBountyValue.Text = "ACTIVE BOUNTY VALUE"
        Me.TXT_ActiveBountyValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_TopBountyReward
        '
        Me.TXT_TopBountyReward.AutoEllipsis = True
        Me.TXT_TopBountyReward.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_TopBountyReward.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TopBountyReward.ForeColor = System.Drawing.Color.Black
        Me.TXT_TopBountyReward.Location = New System.Drawing.Point(1122, 249)
        Me.TXT_TopBountyReward.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_TopBountyReward.Name = "TXT_TopBountyReward"
        Me.TXT_TopBountyReward.Size = New System.Drawing.Size(351, 31)
        Me.TXT_TopBountyReward.TabIndex = 2299
        Me.TXT_TopBountyReward.Text = "HIGHEST SINGLE REWARD"
        Me.TXT_TopBountyReward.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bounties_Delete13_WD2
        '
        Me.Bounties_Delete13_WD2.BackColor = System.Drawing.Color.Black
        Me.Bounties_Delete13_WD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_Delete13_WD2.Font = New System.Drawing.Font("Wingdings 2", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Bounties_Delete13_WD2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Delete13_WD2.Location = New System.Drawing.Point(1002, 912)
        Me.Bounties_Delete13_WD2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bounties_Delete13_WD2.Name = "Bounties_Delete13_WD2"
        Me.Bounties_Delete13_WD2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_Delete13_WD2.TabIndex = 2298
        Me.Bounties_Delete13_WD2.Text = "O"
        Me.Bounties_Delete13_WD2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Bounties_Delete12_WD2
        '
        Me.Bounties_Delete12_WD2.BackColor = System.Drawing.Color.Black
        Me.Bounties_Delete12_WD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_Delete12_WD2.Font = New System.Drawing.Font("Wingdings 2", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Bounties_Delete12_WD2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Delete12_WD2.Location = New System.Drawing.Point(1002, 843)
        Me.Bounties_Delete12_WD2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bounties_Delete12_WD2.Name = "Bounties_Delete12_WD2"
        Me.Bounties_Delete12_WD2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_Delete12_WD2.TabIndex = 2296
        Me.Bounties_Delete12_WD2.Text = "O"
        Me.Bounties_Delete12_WD2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Bounties_Delete8_WD2
        '
        Me.Bounties_Delete8_WD2.BackColor = System.Drawing.Color.Black
        Me.Bounties_Delete8_WD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_Delete8_WD2.Font = New System.Drawing.Font("Wingdings 2", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Bounties_Delete8_WD2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Delete8_WD2.Location = New System.Drawing.Point(1002, 566)
        Me.Bounties_Delete8_WD2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bounties_Delete8_WD2.Name = "Bounties_Delete8_WD2"
        Me.Bounties_Delete8_WD2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_Delete8_WD2.TabIndex = 2297
        Me.Bounties_Delete8_WD2.Text = "O"
        Me.Bounties_Delete8_WD2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Bounties_Delete11_WD2
        '
        Me.Bounties_Delete11_WD2.BackColor = System.Drawing.Color.Black
        Me.Bounties_Delete11_WD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_Delete11_WD2.Font = New System.Drawing.Font("Wingdings 2", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Bounties_Delete11_WD2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Delete11_WD2.Location = New System.Drawing.Point(1002, 774)
        Me.Bounties_Delete11_WD2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bounties_Delete11_WD2.Name = "Bounties_Delete11_WD2"
        Me.Bounties_Delete11_WD2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_Delete11_WD2.TabIndex = 2294
        Me.Bounties_Delete11_WD2.Text = "O"
        Me.Bounties_Delete11_WD2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Bounties_Delete7_WD2
        '
        Me.Bounties_Delete7_WD2.BackColor = System.Drawing.Color.Black
        Me.Bounties_Delete7_WD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_Delete7_WD2.Font = New System.Drawing.Font("Wingdings 2", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Bounties_Delete7_WD2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Delete7_WD2.Location = New System.Drawing.Point(1002, 497)
        Me.Bounties_Delete7_WD2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bounties_Delete7_WD2.Name = "Bounties_Delete7_WD2"
        Me.Bounties_Delete7_WD2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_Delete7_WD2.TabIndex = 2295
        Me.Bounties_Delete7_WD2.Text = "O"
        Me.Bounties_Delete7_WD2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Bounties_Delete10_WD2
        '
        Me.Bounties_Delete10_WD2.BackColor = System.Drawing.Color.Black
        Me.Bounties_Delete10_WD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_Delete10_WD2.Font = New System.Drawing.Font("Wingdings 2", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Bounties_Delete10_WD2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Delete10_WD2.Location = New System.Drawing.Point(1002, 705)
        Me.Bounties_Delete10_WD2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bounties_Delete10_WD2.Name = "Bounties_Delete10_WD2"
        Me.Bounties_Delete10_WD2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_Delete10_WD2.TabIndex = 2292
        Me.Bounties_Delete10_WD2.Text = "O"
        Me.Bounties_Delete10_WD2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Bounties_Delete6_WD2
        '
        Me.Bounties_Delete6_WD2.BackColor = System.Drawing.Color.Black
        Me.Bounties_Delete6_WD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_Delete6_WD2.Font = New System.Drawing.Font("Wingdings 2", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Bounties_Delete6_WD2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Delete6_WD2.Location = New System.Drawing.Point(1002, 428)
        Me.Bounties_Delete6_WD2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bounties_Delete6_WD2.Name = "Bounties_Delete6_WD2"
        Me.Bounties_Delete6_WD2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_Delete6_WD2.TabIndex = 2293
        Me.Bounties_Delete6_WD2.Text = "O"
        Me.Bounties_Delete6_WD2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Bounties_Delete9_WD2
        '
        Me.Bounties_Delete9_WD2.BackColor = System.Drawing.Color.Black
        Me.Bounties_Delete9_WD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_Delete9_WD2.Font = New System.Drawing.Font("Wingdings 2", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Bounties_Delete9_WD2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Delete9_WD2.Location = New System.Drawing.Point(1002, 635)
        Me.Bounties_Delete9_WD2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bounties_Delete9_WD2.Name = "Bounties_Delete9_WD2"
        Me.Bounties_Delete9_WD2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_Delete9_WD2.TabIndex = 2291
        Me.Bounties_Delete9_WD2.Text = "O"
        Me.Bounties_Delete9_WD2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Bounties_Delete5_WD2
        '
        Me.Bounties_Delete5_WD2.BackColor = System.Drawing.Color.Black
        Me.Bounties_Delete5_WD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_Delete5_WD2.Font = New System.Drawing.Font("Wingdings 2", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Bounties_Delete5_WD2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Delete5_WD2.Location = New System.Drawing.Point(1002, 358)
        Me.Bounties_Delete5_WD2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bounties_Delete5_WD2.Name = "Bounties_Delete5_WD2"
        Me.Bounties_Delete5_WD2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_Delete5_WD2.TabIndex = 2290
        Me.Bounties_Delete5_WD2.Text = "O"
        Me.Bounties_Delete5_WD2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Bounties_Delete4_WD2
        '
        Me.Bounties_Delete4_WD2.BackColor = System.Drawing.Color.Black
        Me.Bounties_Delete4_WD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_Delete4_WD2.Font = New System.Drawing.Font("Wingdings 2", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Bounties_Delete4_WD2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Delete4_WD2.Location = New System.Drawing.Point(1002, 289)
        Me.Bounties_Delete4_WD2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bounties_Delete4_WD2.Name = "Bounties_Delete4_WD2"
        Me.Bounties_Delete4_WD2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_Delete4_WD2.TabIndex = 2289
        Me.Bounties_Delete4_WD2.Text = "O"
        Me.Bounties_Delete4_WD2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Bounties_Delete3_WD2
        '
        Me.Bounties_Delete3_WD2.BackColor = System.Drawing.Color.Black
        Me.Bounties_Delete3_WD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_Delete3_WD2.Font = New System.Drawing.Font("Wingdings 2", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Bounties_Delete3_WD2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Delete3_WD2.Location = New System.Drawing.Point(1002, 220)
        Me.Bounties_Delete3_WD2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bounties_Delete3_WD2.Name = "Bounties_Delete3_WD2"
        Me.Bounties_Delete3_WD2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_Delete3_WD2.TabIndex = 2288
        Me.Bounties_Delete3_WD2.Text = "O"
        Me.Bounties_Delete3_WD2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Bounties_SetDest13
        '
        Me.Bounties_SetDest13.BackColor = System.Drawing.Color.Black
        Me.Bounties_SetDest13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_SetDest13.Image = CType(resources.GetObject("Bounties_SetDest13.Image"), System.Drawing.Image)
        Me.Bounties_SetDest13.Location = New System.Drawing.Point(932, 912)
        Me.Bounties_SetDest13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bounties_SetDest13.Name = "Bounties_SetDest13"
        Me.Bounties_SetDest13.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_SetDest13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bounties_SetDest13.TabIndex = 2281
        Me.Bounties_SetDest13.TabStop = False
        '
        'Bounties_SetDest12
        '
        Me.Bounties_SetDest12.BackColor = System.Drawing.Color.Black
        Me.Bounties_SetDest12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_SetDest12.Image = CType(resources.GetObject("Bounties_SetDest12.Image"), System.Drawing.Image)
        Me.Bounties_SetDest12.Location = New System.Drawing.Point(932, 843)
        Me.Bounties_SetDest12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bounties_SetDest12.Name = "Bounties_SetDest12"
        Me.Bounties_SetDest12.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_SetDest12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bounties_SetDest12.TabIndex = 2275
        Me.Bounties_SetDest12.TabStop = False
        '
        'Bounties_SetDest11
        '
        Me.Bounties_SetDest11.BackColor = System.Drawing.Color.Black
        Me.Bounties_SetDest11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_SetDest11.Image = CType(resources.GetObject("Bounties_SetDest11.Image"), System.Drawing.Image)
        Me.Bounties_SetDest11.Location = New System.Drawing.Point(932, 774)
        Me.Bounties_SetDest11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bounties_SetDest11.Name = "Bounties_SetDest11"
        Me.Bounties_SetDest11.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_SetDest11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bounties_SetDest11.TabIndex = 2269
        Me.Bounties_SetDest11.TabStop = False
        '
        'Bounties_SetDest10
        '
        Me.Bounties_SetDest10.BackColor = System.Drawing.Color.Black
        Me.Bounties_SetDest10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_SetDest10.Image = CType(resources.GetObject("Bounties_SetDest10.Image"), System.Drawing.Image)
        Me.Bounties_SetDest10.Location = New System.Drawing.Point(932, 705)
        Me.Bounties_SetDest10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bounties_SetDest10.Name = "Bounties_SetDest10"
        Me.Bounties_SetDest10.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_SetDest10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bounties_SetDest10.TabIndex = 2263
        Me.Bounties_SetDest10.TabStop = False
        '
        'Bounties_SetDest9
        '
        Me.Bounties_SetDest9.BackColor = System.Drawing.Color.Black
        Me.Bounties_SetDest9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_SetDest9.Image = CType(resources.GetObject("Bounties_SetDest9.Image"), System.Drawing.Image)
        Me.Bounties_SetDest9.Location = New System.Drawing.Point(932, 635)
        Me.Bounties_SetDest9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bounties_SetDest9.Name = "Bounties_SetDest9"
        Me.Bounties_SetDest9.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_SetDest9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bounties_SetDest9.TabIndex = 2257
        Me.Bounties_SetDest9.TabStop = False
        '
        'Bounties_SetDest8
        '
        Me.Bounties_SetDest8.BackColor = System.Drawing.Color.Black
        Me.Bounties_SetDest8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_SetDest8.Image = CType(resources.GetObject("Bounties_SetDest8.Image"), System.Drawing.Image)
        Me.Bounties_SetDest8.Location = New System.Drawing.Point(932, 566)
        Me.Bounties_SetDest8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bounties_SetDest8.Name = "Bounties_SetDest8"
        Me.Bounties_SetDest8.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_SetDest8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bounties_SetDest8.TabIndex = 2251
        Me.Bounties_SetDest8.TabStop = False
        '
        'Bounties_SetDest7
        '
        Me.Bounties_SetDest7.BackColor = System.Drawing.Color.Black
        Me.Bounties_SetDest7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_SetDest7.Image = CType(resources.GetObject("Bounties_SetDest7.Image"), System.Drawing.Image)
        Me.Bounties_SetDest7.Location = New System.Drawing.Point(932, 497)
        Me.Bounties_SetDest7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bounties_SetDest7.Name = "Bounties_SetDest7"
        Me.Bounties_SetDest7.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_SetDest7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bounties_SetDest7.TabIndex = 2245
        Me.Bounties_SetDest7.TabStop = False
        '
        'Bounties_SetDest6
        '
        Me.Bounties_SetDest6.BackColor = System.Drawing.Color.Black
        Me.Bounties_SetDest6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_SetDest6.Image = CType(resources.GetObject("Bounties_SetDest6.Image"), System.Drawing.Image)
        Me.Bounties_SetDest6.Location = New System.Drawing.Point(932, 428)
        Me.Bounties_SetDest6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bounties_SetDest6.Name = "Bounties_SetDest6"
        Me.Bounties_SetDest6.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_SetDest6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bounties_SetDest6.TabIndex = 2239
        Me.Bounties_SetDest6.TabStop = False
        '
        'Bounties_SetDest5
        '
        Me.Bounties_SetDest5.BackColor = System.Drawing.Color.Black
        Me.Bounties_SetDest5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_SetDest5.Image = CType(resources.GetObject("Bounties_SetDest5.Image"), System.Drawing.Image)
        Me.Bounties_SetDest5.Location = New System.Drawing.Point(932, 358)
        Me.Bounties_SetDest5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bounties_SetDest5.Name = "Bounties_SetDest5"
        Me.Bounties_SetDest5.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_SetDest5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bounties_SetDest5.TabIndex = 2233
        Me.Bounties_SetDest5.TabStop = False
        '
        'Bounties_SetDest4
        '
        Me.Bounties_SetDest4.BackColor = System.Drawing.Color.Black
        Me.Bounties_SetDest4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_SetDest4.Image = CType(resources.GetObject("Bounties_SetDest4.Image"), System.Drawing.Image)
        Me.Bounties_SetDest4.Location = New System.Drawing.Point(932, 289)
        Me.Bounties_SetDest4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bounties_SetDest4.Name = "Bounties_SetDest4"
        Me.Bounties_SetDest4.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_SetDest4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bounties_SetDest4.TabIndex = 2227
        Me.Bounties_SetDest4.TabStop = False
        '
        'Bounties_SetDest3
        '
        Me.Bounties_SetDest3.BackColor = System.Drawing.Color.Black
        Me.Bounties_SetDest3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_SetDest3.Image = CType(resources.GetObject("Bounties_SetDest3.Image"), System.Drawing.Image)
        Me.Bounties_SetDest3.Location = New System.Drawing.Point(932, 220)
        Me.Bounties_SetDest3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bounties_SetDest3.Name = "Bounties_SetDest3"
        Me.Bounties_SetDest3.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_SetDest3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bounties_SetDest3.TabIndex = 2221
        Me.Bounties_SetDest3.TabStop = False
        '
        'Bounties_SetDest2
        '
        Me.Bounties_SetDest2.BackColor = System.Drawing.Color.Black
        Me.Bounties_SetDest2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_SetDest2.Image = CType(resources.GetObject("Bounties_SetDest2.Image"), System.Drawing.Image)
        Me.Bounties_SetDest2.Location = New System.Drawing.Point(932, 151)
        Me.Bounties_SetDest2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bounties_SetDest2.Name = "Bounties_SetDest2"
        Me.Bounties_SetDest2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_SetDest2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bounties_SetDest2.TabIndex = 2215
        Me.Bounties_SetDest2.TabStop = False
        '
        'Bounties_SetDest1
        '
        Me.Bounties_SetDest1.BackColor = System.Drawing.Color.Black
        Me.Bounties_SetDest1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_SetDest1.Image = CType(resources.GetObject("Bounties_SetDest1.Image"), System.Drawing.Image)
        Me.Bounties_SetDest1.Location = New System.Drawing.Point(932, 82)
        Me.Bounties_SetDest1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Bounties_SetDest1.Name = "Bounties_SetDest1"
        Me.Bounties_SetDest1.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_SetDest1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bounties_SetDest1.TabIndex = 2209
        Me.Bounties_SetDest1.TabStop = False
        '
        'Bounties_Delete2_WD2
        '
        Me.Bounties_Delete2_WD2.BackColor = System.Drawing.Color.Black
        Me.Bounties_Delete2_WD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_Delete2_WD2.Font = New System.Drawing.Font("Wingdings 2", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Bounties_Delete2_WD2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Delete2_WD2.Location = New System.Drawing.Point(1002, 151)
        Me.Bounties_Delete2_WD2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bounties_Delete2_WD2.Name = "Bounties_Delete2_WD2"
        Me.Bounties_Delete2_WD2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_Delete2_WD2.TabIndex = 2287
        Me.Bounties_Delete2_WD2.Text = "O"
        Me.Bounties_Delete2_WD2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Bounties_Delete1_WD2
        '
        Me.Bounties_Delete1_WD2.BackColor = System.Drawing.Color.Black
        Me.Bounties_Delete1_WD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bounties_Delete1_WD2.Font = New System.Drawing.Font("Wingdings 2", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Bounties_Delete1_WD2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Delete1_WD2.Location = New System.Drawing.Point(1002, 82)
        Me.Bounties_Delete1_WD2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bounties_Delete1_WD2.Name = "Bounties_Delete1_WD2"
        Me.Bounties_Delete1_WD2.Size = New System.Drawing.Size(59, 54)
        Me.Bounties_Delete1_WD2.TabIndex = 2286
        Me.Bounties_Delete1_WD2.Text = "O"
        Me.Bounties_Delete1_WD2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Bounties_Distance13
        '
        Me.Bounties_Distance13.AutoEllipsis = True
        Me.Bounties_Distance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Distance13.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Distance13.ForeColor = System.Drawing.Color.White
        Me.Bounties_Distance13.Location = New System.Drawing.Point(741, 940)
        Me.Bounties_Distance13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Distance13.Name = "Bounties_Distance13"
        Me.Bounties_Distance13.Size = New System.Drawing.Size(182, 31)
        Me.Bounties_Distance13.TabIndex = 2284
        Me.Bounties_Distance13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Distance13.Visible = False
        '
        'Bounties_Reward13
        '
        Me.Bounties_Reward13.AutoEllipsis = True
        Me.Bounties_Reward13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Reward13.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Reward13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_Reward13.Location = New System.Drawing.Point(711, 909)
        Me.Bounties_Reward13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Reward13.Name = "Bounties_Reward13"
        Me.Bounties_Reward13.Size = New System.Drawing.Size(212, 31)
        Me.Bounties_Reward13.TabIndex = 2285
        Me.Bounties_Reward13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Reward13.Visible = False
        '
        'Bounties_FactionName13
        '
        Me.Bounties_FactionName13.AutoEllipsis = True
        Me.Bounties_FactionName13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_FactionName13.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_FactionName13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_FactionName13.Location = New System.Drawing.Point(26, 909)
        Me.Bounties_FactionName13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_FactionName13.Name = "Bounties_FactionName13"
        Me.Bounties_FactionName13.Size = New System.Drawing.Size(576, 31)
        Me.Bounties_FactionName13.TabIndex = 2280
        Me.Bounties_FactionName13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_FactionName13.Visible = False
        '
        'Bounties_System13
        '
        Me.Bounties_System13.AutoEllipsis = True
        Me.Bounties_System13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_System13.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_System13.ForeColor = System.Drawing.Color.White
        Me.Bounties_System13.Location = New System.Drawing.Point(26, 940)
        Me.Bounties_System13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_System13.Name = "Bounties_System13"
        Me.Bounties_System13.Size = New System.Drawing.Size(741, 31)
        Me.Bounties_System13.TabIndex = 2283
        Me.Bounties_System13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_System13.Visible = False
        '
        'Bounties_Distance12
        '
        Me.Bounties_Distance12.AutoEllipsis = True
        Me.Bounties_Distance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Distance12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Distance12.ForeColor = System.Drawing.Color.White
        Me.Bounties_Distance12.Location = New System.Drawing.Point(741, 871)
        Me.Bounties_Distance12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Distance12.Name = "Bounties_Distance12"
        Me.Bounties_Distance12.Size = New System.Drawing.Size(182, 31)
        Me.Bounties_Distance12.TabIndex = 2278
        Me.Bounties_Distance12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Distance12.Visible = False
        '
        'Bounties_Reward12
        '
        Me.Bounties_Reward12.AutoEllipsis = True
        Me.Bounties_Reward12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Reward12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Reward12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_Reward12.Location = New System.Drawing.Point(711, 840)
        Me.Bounties_Reward12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Reward12.Name = "Bounties_Reward12"
        Me.Bounties_Reward12.Size = New System.Drawing.Size(212, 31)
        Me.Bounties_Reward12.TabIndex = 2279
        Me.Bounties_Reward12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Reward12.Visible = False
        '
        'Bounties_FactionName12
        '
        Me.Bounties_FactionName12.AutoEllipsis = True
        Me.Bounties_FactionName12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_FactionName12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_FactionName12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_FactionName12.Location = New System.Drawing.Point(26, 840)
        Me.Bounties_FactionName12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_FactionName12.Name = "Bounties_FactionName12"
        Me.Bounties_FactionName12.Size = New System.Drawing.Size(576, 31)
        Me.Bounties_FactionName12.TabIndex = 2274
        Me.Bounties_FactionName12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_FactionName12.Visible = False
        '
        'Bounties_System12
        '
        Me.Bounties_System12.AutoEllipsis = True
        Me.Bounties_System12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_System12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_System12.ForeColor = System.Drawing.Color.White
        Me.Bounties_System12.Location = New System.Drawing.Point(26, 871)
        Me.Bounties_System12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_System12.Name = "Bounties_System12"
        Me.Bounties_System12.Size = New System.Drawing.Size(741, 31)
        Me.Bounties_System12.TabIndex = 2277
        Me.Bounties_System12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_System12.Visible = False
        '
        'Bounties_Distance11
        '
        Me.Bounties_Distance11.AutoEllipsis = True
        Me.Bounties_Distance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Distance11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Distance11.ForeColor = System.Drawing.Color.White
        Me.Bounties_Distance11.Location = New System.Drawing.Point(741, 802)
        Me.Bounties_Distance11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Distance11.Name = "Bounties_Distance11"
        Me.Bounties_Distance11.Size = New System.Drawing.Size(182, 31)
        Me.Bounties_Distance11.TabIndex = 2272
        Me.Bounties_Distance11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Distance11.Visible = False
        '
        'Bounties_Reward11
        '
        Me.Bounties_Reward11.AutoEllipsis = True
        Me.Bounties_Reward11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Reward11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Reward11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_Reward11.Location = New System.Drawing.Point(711, 771)
        Me.Bounties_Reward11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Reward11.Name = "Bounties_Reward11"
        Me.Bounties_Reward11.Size = New System.Drawing.Size(212, 31)
        Me.Bounties_Reward11.TabIndex = 2273
        Me.Bounties_Reward11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Reward11.Visible = False
        '
        'Bounties_FactionName11
        '
        Me.Bounties_FactionName11.AutoEllipsis = True
        Me.Bounties_FactionName11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_FactionName11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_FactionName11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_FactionName11.Location = New System.Drawing.Point(26, 771)
        Me.Bounties_FactionName11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_FactionName11.Name = "Bounties_FactionName11"
        Me.Bounties_FactionName11.Size = New System.Drawing.Size(576, 31)
        Me.Bounties_FactionName11.TabIndex = 2268
        Me.Bounties_FactionName11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_FactionName11.Visible = False
        '
        'Bounties_System11
        '
        Me.Bounties_System11.AutoEllipsis = True
        Me.Bounties_System11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_System11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_System11.ForeColor = System.Drawing.Color.White
        Me.Bounties_System11.Location = New System.Drawing.Point(26, 802)
        Me.Bounties_System11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_System11.Name = "Bounties_System11"
        Me.Bounties_System11.Size = New System.Drawing.Size(741, 31)
        Me.Bounties_System11.TabIndex = 2271
        Me.Bounties_System11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_System11.Visible = False
        '
        'Bounties_Distance10
        '
        Me.Bounties_Distance10.AutoEllipsis = True
        Me.Bounties_Distance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Distance10.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Distance10.ForeColor = System.Drawing.Color.White
        Me.Bounties_Distance10.Location = New System.Drawing.Point(741, 732)
        Me.Bounties_Distance10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Distance10.Name = "Bounties_Distance10"
        Me.Bounties_Distance10.Size = New System.Drawing.Size(182, 31)
        Me.Bounties_Distance10.TabIndex = 2266
        Me.Bounties_Distance10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Distance10.Visible = False
        '
        'Bounties_Reward10
        '
        Me.Bounties_Reward10.AutoEllipsis = True
        Me.Bounties_Reward10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Reward10.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Reward10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_Reward10.Location = New System.Drawing.Point(711, 702)
        Me.Bounties_Reward10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Reward10.Name = "Bounties_Reward10"
        Me.Bounties_Reward10.Size = New System.Drawing.Size(212, 31)
        Me.Bounties_Reward10.TabIndex = 2267
        Me.Bounties_Reward10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Reward10.Visible = False
        '
        'Bounties_FactionName10
        '
        Me.Bounties_FactionName10.AutoEllipsis = True
        Me.Bounties_FactionName10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_FactionName10.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_FactionName10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_FactionName10.Location = New System.Drawing.Point(26, 702)
        Me.Bounties_FactionName10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_FactionName10.Name = "Bounties_FactionName10"
        Me.Bounties_FactionName10.Size = New System.Drawing.Size(576, 31)
        Me.Bounties_FactionName10.TabIndex = 2262
        Me.Bounties_FactionName10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_FactionName10.Visible = False
        '
        'Bounties_System10
        '
        Me.Bounties_System10.AutoEllipsis = True
        Me.Bounties_System10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_System10.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_System10.ForeColor = System.Drawing.Color.White
        Me.Bounties_System10.Location = New System.Drawing.Point(26, 732)
        Me.Bounties_System10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_System10.Name = "Bounties_System10"
        Me.Bounties_System10.Size = New System.Drawing.Size(741, 31)
        Me.Bounties_System10.TabIndex = 2265
        Me.Bounties_System10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_System10.Visible = False
        '
        'Bounties_Distance9
        '
        Me.Bounties_Distance9.AutoEllipsis = True
        Me.Bounties_Distance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Distance9.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Distance9.ForeColor = System.Drawing.Color.White
        Me.Bounties_Distance9.Location = New System.Drawing.Point(741, 663)
        Me.Bounties_Distance9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Distance9.Name = "Bounties_Distance9"
        Me.Bounties_Distance9.Size = New System.Drawing.Size(182, 31)
        Me.Bounties_Distance9.TabIndex = 2260
        Me.Bounties_Distance9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Distance9.Visible = False
        '
        'Bounties_Reward9
        '
        Me.Bounties_Reward9.AutoEllipsis = True
        Me.Bounties_Reward9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Reward9.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Reward9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_Reward9.Location = New System.Drawing.Point(711, 632)
        Me.Bounties_Reward9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Reward9.Name = "Bounties_Reward9"
        Me.Bounties_Reward9.Size = New System.Drawing.Size(212, 31)
        Me.Bounties_Reward9.TabIndex = 2261
        Me.Bounties_Reward9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Reward9.Visible = False
        '
        'Bounties_FactionName9
        '
        Me.Bounties_FactionName9.AutoEllipsis = True
        Me.Bounties_FactionName9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_FactionName9.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_FactionName9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_FactionName9.Location = New System.Drawing.Point(26, 632)
        Me.Bounties_FactionName9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_FactionName9.Name = "Bounties_FactionName9"
        Me.Bounties_FactionName9.Size = New System.Drawing.Size(576, 31)
        Me.Bounties_FactionName9.TabIndex = 2256
        Me.Bounties_FactionName9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_FactionName9.Visible = False
        '
        'Bounties_System9
        '
        Me.Bounties_System9.AutoEllipsis = True
        Me.Bounties_System9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_System9.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_System9.ForeColor = System.Drawing.Color.White
        Me.Bounties_System9.Location = New System.Drawing.Point(26, 663)
        Me.Bounties_System9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_System9.Name = "Bounties_System9"
        Me.Bounties_System9.Size = New System.Drawing.Size(741, 31)
        Me.Bounties_System9.TabIndex = 2259
        Me.Bounties_System9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_System9.Visible = False
        '
        'Bounties_Distance8
        '
        Me.Bounties_Distance8.AutoEllipsis = True
        Me.Bounties_Distance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Distance8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Distance8.ForeColor = System.Drawing.Color.White
        Me.Bounties_Distance8.Location = New System.Drawing.Point(741, 594)
        Me.Bounties_Distance8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Distance8.Name = "Bounties_Distance8"
        Me.Bounties_Distance8.Size = New System.Drawing.Size(182, 31)
        Me.Bounties_Distance8.TabIndex = 2254
        Me.Bounties_Distance8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Distance8.Visible = False
        '
        'Bounties_Reward8
        '
        Me.Bounties_Reward8.AutoEllipsis = True
        Me.Bounties_Reward8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Reward8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Reward8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_Reward8.Location = New System.Drawing.Point(711, 563)
        Me.Bounties_Reward8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Reward8.Name = "Bounties_Reward8"
        Me.Bounties_Reward8.Size = New System.Drawing.Size(212, 31)
        Me.Bounties_Reward8.TabIndex = 2255
        Me.Bounties_Reward8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Reward8.Visible = False
        '
        'Bounties_FactionName8
        '
        Me.Bounties_FactionName8.AutoEllipsis = True
        Me.Bounties_FactionName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_FactionName8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_FactionName8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_FactionName8.Location = New System.Drawing.Point(26, 563)
        Me.Bounties_FactionName8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_FactionName8.Name = "Bounties_FactionName8"
        Me.Bounties_FactionName8.Size = New System.Drawing.Size(576, 31)
        Me.Bounties_FactionName8.TabIndex = 2250
        Me.Bounties_FactionName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_FactionName8.Visible = False
        '
        'Bounties_System8
        '
        Me.Bounties_System8.AutoEllipsis = True
        Me.Bounties_System8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_System8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_System8.ForeColor = System.Drawing.Color.White
        Me.Bounties_System8.Location = New System.Drawing.Point(26, 594)
        Me.Bounties_System8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_System8.Name = "Bounties_System8"
        Me.Bounties_System8.Size = New System.Drawing.Size(741, 31)
        Me.Bounties_System8.TabIndex = 2253
        Me.Bounties_System8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_System8.Visible = False
        '
        'Bounties_Distance7
        '
        Me.Bounties_Distance7.AutoEllipsis = True
        Me.Bounties_Distance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Distance7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Distance7.ForeColor = System.Drawing.Color.White
        Me.Bounties_Distance7.Location = New System.Drawing.Point(741, 525)
        Me.Bounties_Distance7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Distance7.Name = "Bounties_Distance7"
        Me.Bounties_Distance7.Size = New System.Drawing.Size(182, 31)
        Me.Bounties_Distance7.TabIndex = 2248
        Me.Bounties_Distance7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Distance7.Visible = False
        '
        'Bounties_Reward7
        '
        Me.Bounties_Reward7.AutoEllipsis = True
        Me.Bounties_Reward7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Reward7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Reward7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_Reward7.Location = New System.Drawing.Point(711, 494)
        Me.Bounties_Reward7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Reward7.Name = "Bounties_Reward7"
        Me.Bounties_Reward7.Size = New System.Drawing.Size(212, 31)
        Me.Bounties_Reward7.TabIndex = 2249
        Me.Bounties_Reward7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Reward7.Visible = False
        '
        'Bounties_FactionName7
        '
        Me.Bounties_FactionName7.AutoEllipsis = True
        Me.Bounties_FactionName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_FactionName7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_FactionName7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_FactionName7.Location = New System.Drawing.Point(26, 494)
        Me.Bounties_FactionName7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_FactionName7.Name = "Bounties_FactionName7"
        Me.Bounties_FactionName7.Size = New System.Drawing.Size(576, 31)
        Me.Bounties_FactionName7.TabIndex = 2244
        Me.Bounties_FactionName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_FactionName7.Visible = False
        '
        'Bounties_System7
        '
        Me.Bounties_System7.AutoEllipsis = True
        Me.Bounties_System7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_System7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_System7.ForeColor = System.Drawing.Color.White
        Me.Bounties_System7.Location = New System.Drawing.Point(26, 525)
        Me.Bounties_System7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_System7.Name = "Bounties_System7"
        Me.Bounties_System7.Size = New System.Drawing.Size(741, 31)
        Me.Bounties_System7.TabIndex = 2247
        Me.Bounties_System7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_System7.Visible = False
        '
        'Bounties_Distance6
        '
        Me.Bounties_Distance6.AutoEllipsis = True
        Me.Bounties_Distance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Distance6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Distance6.ForeColor = System.Drawing.Color.White
        Me.Bounties_Distance6.Location = New System.Drawing.Point(741, 455)
        Me.Bounties_Distance6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Distance6.Name = "Bounties_Distance6"
        Me.Bounties_Distance6.Size = New System.Drawing.Size(182, 31)
        Me.Bounties_Distance6.TabIndex = 2242
        Me.Bounties_Distance6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Distance6.Visible = False
        '
        'Bounties_Reward6
        '
        Me.Bounties_Reward6.AutoEllipsis = True
        Me.Bounties_Reward6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Reward6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Reward6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_Reward6.Location = New System.Drawing.Point(711, 425)
        Me.Bounties_Reward6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Reward6.Name = "Bounties_Reward6"
        Me.Bounties_Reward6.Size = New System.Drawing.Size(212, 31)
        Me.Bounties_Reward6.TabIndex = 2243
        Me.Bounties_Reward6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Reward6.Visible = False
        '
        'Bounties_FactionName6
        '
        Me.Bounties_FactionName6.AutoEllipsis = True
        Me.Bounties_FactionName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_FactionName6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_FactionName6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_FactionName6.Location = New System.Drawing.Point(26, 425)
        Me.Bounties_FactionName6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_FactionName6.Name = "Bounties_FactionName6"
        Me.Bounties_FactionName6.Size = New System.Drawing.Size(576, 31)
        Me.Bounties_FactionName6.TabIndex = 2238
        Me.Bounties_FactionName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_FactionName6.Visible = False
        '
        'Bounties_System6
        '
        Me.Bounties_System6.AutoEllipsis = True
        Me.Bounties_System6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_System6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_System6.ForeColor = System.Drawing.Color.White
        Me.Bounties_System6.Location = New System.Drawing.Point(26, 455)
        Me.Bounties_System6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_System6.Name = "Bounties_System6"
        Me.Bounties_System6.Size = New System.Drawing.Size(741, 31)
        Me.Bounties_System6.TabIndex = 2241
        Me.Bounties_System6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_System6.Visible = False
        '
        'Bounties_Distance5
        '
        Me.Bounties_Distance5.AutoEllipsis = True
        Me.Bounties_Distance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Distance5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Distance5.ForeColor = System.Drawing.Color.White
        Me.Bounties_Distance5.Location = New System.Drawing.Point(741, 386)
        Me.Bounties_Distance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Distance5.Name = "Bounties_Distance5"
        Me.Bounties_Distance5.Size = New System.Drawing.Size(182, 31)
        Me.Bounties_Distance5.TabIndex = 2236
        Me.Bounties_Distance5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Distance5.Visible = False
        '
        'Bounties_Reward5
        '
        Me.Bounties_Reward5.AutoEllipsis = True
        Me.Bounties_Reward5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Reward5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Reward5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_Reward5.Location = New System.Drawing.Point(711, 355)
        Me.Bounties_Reward5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Reward5.Name = "Bounties_Reward5"
        Me.Bounties_Reward5.Size = New System.Drawing.Size(212, 31)
        Me.Bounties_Reward5.TabIndex = 2237
        Me.Bounties_Reward5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Reward5.Visible = False
        '
        'Bounties_FactionName5
        '
        Me.Bounties_FactionName5.AutoEllipsis = True
        Me.Bounties_FactionName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_FactionName5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_FactionName5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_FactionName5.Location = New System.Drawing.Point(26, 355)
        Me.Bounties_FactionName5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_FactionName5.Name = "Bounties_FactionName5"
        Me.Bounties_FactionName5.Size = New System.Drawing.Size(576, 31)
        Me.Bounties_FactionName5.TabIndex = 2232
        Me.Bounties_FactionName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_FactionName5.Visible = False
        '
        'Bounties_System5
        '
        Me.Bounties_System5.AutoEllipsis = True
        Me.Bounties_System5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_System5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_System5.ForeColor = System.Drawing.Color.White
        Me.Bounties_System5.Location = New System.Drawing.Point(26, 386)
        Me.Bounties_System5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_System5.Name = "Bounties_System5"
        Me.Bounties_System5.Size = New System.Drawing.Size(741, 31)
        Me.Bounties_System5.TabIndex = 2235
        Me.Bounties_System5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_System5.Visible = False
        '
        'Bounties_Distance4
        '
        Me.Bounties_Distance4.AutoEllipsis = True
        Me.Bounties_Distance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Distance4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Distance4.ForeColor = System.Drawing.Color.White
        Me.Bounties_Distance4.Location = New System.Drawing.Point(741, 317)
        Me.Bounties_Distance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    End Sub

End Class
