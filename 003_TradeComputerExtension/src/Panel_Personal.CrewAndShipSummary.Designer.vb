Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        Me.Label26.TabIndex = 2138
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(106, 575)
        Me.Label16.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(448, 5)
        Me.Label16.TabIndex = 2137
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(106, 394)
        Me.Label15.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(448, 2)
        Me.Label15.TabIndex = 2136
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CrewStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CrewStatus.Image = My.Resources.Resources.Crew_Active
        Me.PIC_CrewStatus.Location = New System.Drawing.Point(1294, 400)
        Me.PIC_CrewStatus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CrewStatus.Name = "PIC_CrewStatus"
        Me.PIC_CrewStatus.Size = New System.Drawing.Size(448, 172)
        Me.PIC_CrewStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CrewStatus.TabIndex = 2135
        Me.PIC_CrewStatus.TabStop = False
        Me.TXT_CrewWageNote.AutoEllipsis = True
        Me.TXT_CrewWageNote.BackColor = System.Drawing.Color.Black
        Me.TXT_CrewWageNote.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CrewWageNote.ForeColor = System.Drawing.Color.White
        Me.TXT_CrewWageNote.Location = New System.Drawing.Point(1294, 892)
        Me.TXT_CrewWageNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CrewWageNote.Name = "TXT_CrewWageNote"
        Me.TXT_CrewWageNote.Size = New System.Drawing.Size(447, 34)
        Me.TXT_CrewWageNote.TabIndex = 2134
        Me.TXT_CrewWageNote.Text = "1.000.000.000 CR."
        Me.TXT_CrewWageNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_CrewWage.BackColor = System.Drawing.Color.Black
        Me.TXT_CrewWage.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CrewWage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CrewWage.Location = New System.Drawing.Point(1294, 666)
        Me.TXT_CrewWage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CrewWage.Name = "TXT_CrewWage"
        Me.TXT_CrewWage.Size = New System.Drawing.Size(448, 34)
        Me.TXT_CrewWage.TabIndex = 2133
        Me.TXT_CrewWage.Text = "WAGE"
        Me.TXT_CrewWage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CrewWage.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CrewWage.Image = My.Resources.Resources.Bank_of_Zaonce
        Me.PIC_CrewWage.Location = New System.Drawing.Point(1294, 708)
        Me.PIC_CrewWage.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CrewWage.Name = "PIC_CrewWage"
        Me.PIC_CrewWage.Size = New System.Drawing.Size(448, 172)
        Me.PIC_CrewWage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CrewWage.TabIndex = 2132
        Me.PIC_CrewWage.TabStop = False
        Me.TXT_CrewFactionNote.AutoEllipsis = True
        Me.TXT_CrewFactionNote.BackColor = System.Drawing.Color.Black
        Me.TXT_CrewFactionNote.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CrewFactionNote.ForeColor = System.Drawing.Color.White
        Me.TXT_CrewFactionNote.Location = New System.Drawing.Point(699, 891)
        Me.TXT_CrewFactionNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CrewFactionNote.Name = "TXT_CrewFactionNote"
        Me.TXT_CrewFactionNote.Size = New System.Drawing.Size(452, 34)
        Me.TXT_CrewFactionNote.TabIndex = 2131
        Me.TXT_CrewFactionNote.Text = "61 CYGNI DRAGONS"
        Me.TXT_CrewFactionNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_CrewPowerNote.BackColor = System.Drawing.Color.Black
        Me.TXT_CrewPowerNote.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CrewPowerNote.ForeColor = System.Drawing.Color.White
        Me.TXT_CrewPowerNote.Location = New System.Drawing.Point(699, 585)
        Me.TXT_CrewPowerNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CrewPowerNote.Name = "TXT_CrewPowerNote"
        Me.TXT_CrewPowerNote.Size = New System.Drawing.Size(452, 34)
        Me.TXT_CrewPowerNote.TabIndex = 2130
        Me.TXT_CrewPowerNote.Text = "ALLIANCE"
        Me.TXT_CrewPowerNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_CrewFaction.BackColor = System.Drawing.Color.Black
        Me.TXT_CrewFaction.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CrewFaction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CrewFaction.Location = New System.Drawing.Point(699, 666)
        Me.TXT_CrewFaction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CrewFaction.Name = "TXT_CrewFaction"
        Me.TXT_CrewFaction.Size = New System.Drawing.Size(452, 34)
        Me.TXT_CrewFaction.TabIndex = 2129
        Me.TXT_CrewFaction.Text = "FACTION"
        Me.TXT_CrewFaction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CrewFaction.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CrewFaction.Image = My.Resources.Resources.Faction_Icon
        Me.PIC_CrewFaction.Location = New System.Drawing.Point(699, 708)
        Me.PIC_CrewFaction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CrewFaction.Name = "PIC_CrewFaction"
        Me.PIC_CrewFaction.Size = New System.Drawing.Size(452, 172)
        Me.PIC_CrewFaction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CrewFaction.TabIndex = 2128
        Me.PIC_CrewFaction.TabStop = False
        Me.TXT_CrewRankNote.BackColor = System.Drawing.Color.Black
        Me.TXT_CrewRankNote.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CrewRankNote.ForeColor = System.Drawing.Color.White
        Me.TXT_CrewRankNote.Location = New System.Drawing.Point(105, 892)
        Me.TXT_CrewRankNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CrewRankNote.Name = "TXT_CrewRankNote"
        Me.TXT_CrewRankNote.Size = New System.Drawing.Size(448, 34)
        Me.TXT_CrewRankNote.TabIndex = 2127
        Me.TXT_CrewRankNote.Text = "ELITE"
        Me.TXT_CrewRankNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_CrewRank.BackColor = System.Drawing.Color.Black
        Me.TXT_CrewRank.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CrewRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CrewRank.Location = New System.Drawing.Point(105, 666)
        Me.TXT_CrewRank.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CrewRank.Name = "TXT_CrewRank"
        Me.TXT_CrewRank.Size = New System.Drawing.Size(448, 34)
        Me.TXT_CrewRank.TabIndex = 2126
        Me.TXT_CrewRank.Text = "COMBAT RANK"
        Me.TXT_CrewRank.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CrewRank.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CrewRank.Image = My.Resources.Resources.rank_9_combat
        Me.PIC_CrewRank.Location = New System.Drawing.Point(105, 708)
        Me.PIC_CrewRank.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CrewRank.Name = "PIC_CrewRank"
        Me.PIC_CrewRank.Size = New System.Drawing.Size(448, 172)
        Me.PIC_CrewRank.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CrewRank.TabIndex = 2125
        Me.PIC_CrewRank.TabStop = False
        Me.TXT_CrewStatus.BackColor = System.Drawing.Color.Black
        Me.TXT_CrewStatus.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CrewStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CrewStatus.Location = New System.Drawing.Point(1294, 358)
        Me.TXT_CrewStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CrewStatus.Name = "TXT_CrewStatus"
        Me.TXT_CrewStatus.Size = New System.Drawing.Size(448, 34)
        Me.TXT_CrewStatus.TabIndex = 2122
        Me.TXT_CrewStatus.Text = "STATUS"
        Me.TXT_CrewStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_CrewPower.BackColor = System.Drawing.Color.Black
        Me.TXT_CrewPower.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CrewPower.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CrewPower.Location = New System.Drawing.Point(699, 358)
        Me.TXT_CrewPower.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CrewPower.Name = "TXT_CrewPower"
        Me.TXT_CrewPower.Size = New System.Drawing.Size(452, 34)
        Me.TXT_CrewPower.TabIndex = 2121
        Me.TXT_CrewPower.Text = "SUPERPOWER"
        Me.TXT_CrewPower.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_CrewPhoto.BackColor = System.Drawing.Color.Black
        Me.TXT_CrewPhoto.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CrewPhoto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CrewPhoto.Location = New System.Drawing.Point(105, 358)
        Me.TXT_CrewPhoto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CrewPhoto.Name = "TXT_CrewPhoto"
        Me.TXT_CrewPhoto.Size = New System.Drawing.Size(448, 34)
        Me.TXT_CrewPhoto.TabIndex = 2120
        Me.TXT_CrewPhoto.Text = "FILE PHOTO"
        Me.TXT_CrewPhoto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_CrewStatusNote.BackColor = System.Drawing.Color.Black
        Me.TXT_CrewStatusNote.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CrewStatusNote.ForeColor = System.Drawing.Color.Maroon
        Me.TXT_CrewStatusNote.Location = New System.Drawing.Point(1294, 585)
        Me.TXT_CrewStatusNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CrewStatusNote.Name = "TXT_CrewStatusNote"
        Me.TXT_CrewStatusNote.Size = New System.Drawing.Size(448, 38)
        Me.TXT_CrewStatusNote.TabIndex = 1334
        Me.TXT_CrewStatusNote.Text = "INACTIVE"
        Me.TXT_CrewStatusNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CrewPower.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CrewPower.Image = My.Resources.Resources.Indepedent_off
        Me.PIC_CrewPower.Location = New System.Drawing.Point(699, 400)
        Me.PIC_CrewPower.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CrewPower.Name = "PIC_CrewPower"
        Me.PIC_CrewPower.Size = New System.Drawing.Size(452, 172)
        Me.PIC_CrewPower.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CrewPower.TabIndex = 2119
        Me.PIC_CrewPower.TabStop = False
        Me.TXT_CrewName.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CrewName.Font = New System.Drawing.Font("Sintony", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CrewName.ForeColor = System.Drawing.Color.White
        Me.TXT_CrewName.Location = New System.Drawing.Point(15, 242)
        Me.TXT_CrewName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CrewName.Name = "TXT_CrewName"
        Me.TXT_CrewName.Size = New System.Drawing.Size(1820, 82)
        Me.TXT_CrewName.TabIndex = 1334
        Me.TXT_CrewName.Text = "COMMANDER"
        Me.TXT_CrewName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(15, 328)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1820, 5)
        Me.Label6.TabIndex = 2118
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(15, 235)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(1820, 2)
        Me.Label4.TabIndex = 2117
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_Crew6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_Crew6.Location = New System.Drawing.Point(910, 117)
        Me.PIC_Crew6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Crew6.Name = "PIC_Crew6"
        Me.PIC_Crew6.Size = New System.Drawing.Size(150, 86)
        Me.PIC_Crew6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Crew6.TabIndex = 2115
        Me.PIC_Crew6.TabStop = False
        Me.PIC_Crew5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_Crew5.Location = New System.Drawing.Point(752, 117)
        Me.PIC_Crew5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Crew5.Name = "PIC_Crew5"
        Me.PIC_Crew5.Size = New System.Drawing.Size(150, 86)
        Me.PIC_Crew5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Crew5.TabIndex = 2114
        Me.PIC_Crew5.TabStop = False
        Me.PIC_Crew4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_Crew4.Location = New System.Drawing.Point(592, 117)
        Me.PIC_Crew4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Crew4.Name = "PIC_Crew4"
        Me.PIC_Crew4.Size = New System.Drawing.Size(150, 86)
        Me.PIC_Crew4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Crew4.TabIndex = 2113
        Me.PIC_Crew4.TabStop = False
        Me.PIC_Crew3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_Crew3.Location = New System.Drawing.Point(434, 117)
        Me.PIC_Crew3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Crew3.Name = "PIC_Crew3"
        Me.PIC_Crew3.Size = New System.Drawing.Size(150, 86)
        Me.PIC_Crew3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Crew3.TabIndex = 2112
        Me.PIC_Crew3.TabStop = False
        Me.TXT_CrewPhotoNote.AutoEllipsis = True
        Me.TXT_CrewPhotoNote.BackColor = System.Drawing.Color.Black
        Me.TXT_CrewPhotoNote.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CrewPhotoNote.ForeColor = System.Drawing.Color.DarkRed
        Me.TXT_CrewPhotoNote.Location = New System.Drawing.Point(106, 585)
        Me.TXT_CrewPhotoNote.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CrewPhotoNote.Name = "TXT_CrewPhotoNote"
        Me.TXT_CrewPhotoNote.Size = New System.Drawing.Size(448, 34)
        Me.TXT_CrewPhotoNote.TabIndex = 1677
        Me.TXT_CrewPhotoNote.Text = "IMAGE DATA MISSING"
        Me.TXT_CrewPhotoNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PIC_CrewPhoto.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CrewPhoto.Image = My.Resources.Resources.avatar
        Me.PIC_CrewPhoto.Location = New System.Drawing.Point(106, 400)
        Me.PIC_CrewPhoto.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CrewPhoto.Name = "PIC_CrewPhoto"
        Me.PIC_CrewPhoto.Size = New System.Drawing.Size(448, 172)
        Me.PIC_CrewPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CrewPhoto.TabIndex = 1675
        Me.PIC_CrewPhoto.TabStop = False
        Me.PIC_Crew2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_Crew2.Location = New System.Drawing.Point(274, 117)
        Me.PIC_Crew2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Crew2.Name = "PIC_Crew2"
        Me.PIC_Crew2.Size = New System.Drawing.Size(150, 86)
        Me.PIC_Crew2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Crew2.TabIndex = 1664
        Me.PIC_Crew2.TabStop = False
        Me.PIC_Crew1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_Crew1.Image = My.Resources.Resources.Crew_Hire
        Me.PIC_Crew1.Location = New System.Drawing.Point(39, 74)
        Me.PIC_Crew1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Crew1.Name = "PIC_Crew1"
        Me.PIC_Crew1.Size = New System.Drawing.Size(225, 129)
        Me.PIC_Crew1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Crew1.TabIndex = 1314
        Me.PIC_Crew1.TabStop = False
        Me.FRM_ShipSummary.BackColor = System.Drawing.Color.Black
        Me.FRM_ShipSummary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_ShipSummary.Controls.Add(Me.TB_Value2)
        Me.FRM_ShipSummary.Controls.Add(Me.BTN_EditMass)
        Me.FRM_ShipSummary.Controls.Add(Me.BTN_EditFuel)
        Me.FRM_ShipSummary.Controls.Add(Me.BTN_EditCargo)
        Me.FRM_ShipSummary.Controls.Add(Me.BTN_EditRanges)
        Me.FRM_ShipSummary.Controls.Add(Me.TB_Value1)
        Me.FRM_ShipSummary.Controls.Add(Me.Label13)
        Me.FRM_ShipSummary.Controls.Add(Me.TXT_ShipSummary)
        Me.FRM_ShipSummary.Controls.Add(Me.BTN_AllModules)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_PIC_Aim4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_PIC_Aim3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_PIC_Aim2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_PIC_Aim1)
        Me.FRM_ShipSummary.Controls.Add(Me.BTN_UtilityMounts)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod8Value4)
        Me.FRM_ShipSummary.Controls.Add(Me.BTN_Hardpoints)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod8Name4)
        Me.FRM_ShipSummary.Controls.Add(Me.BTN_OptionalInternal)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod4Value4)
        Me.FRM_ShipSummary.Controls.Add(Me.BTN_CoreInternal)
        Me.FRM_ShipSummary.Controls.Add(Me.Label343)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod4Name4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod7Value4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod7Name4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod3Value4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod3Name4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod6Value4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod6Name4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod2Value4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod2Name4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod5Value4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod5Name4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod1Value4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod1Name4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEQuality4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EELevel4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEBlueprint4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEEngineer4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEName4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_PIC_Type4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Health4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Active4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Priority4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Storage4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mag4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Name4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Type4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Back4)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod8Value3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod8Name3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod4Value3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod4Name3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod7Value3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod7Name3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod3Value3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod3Name3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod6Value3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod6Name3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod2Value3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod2Name3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod5Value3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod5Name3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod1Value3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod1Name3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEQuality3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EELevel3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEBlueprint3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEEngineer3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEName3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_PIC_Type3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Health3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Active3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Priority3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Storage3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mag3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Name3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Type3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Back3)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod8Value2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod8Name2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod4Value2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod4Name2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod7Value2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod7Name2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod3Value2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod3Name2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod6Value2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod6Name2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod2Value2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod2Name2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod5Value2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod5Name2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod1Value2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod1Name2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEQuality2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EELevel2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEBlueprint2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEEngineer2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEName2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_PIC_Type2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Health2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Active2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Priority2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Storage2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mag2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Name2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Type2)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Back2)
        Me.FRM_ShipSummary.Controls.Add(Me.SB_Modules)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod8Value1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod8Name1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod4Value1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod4Name1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod7Value1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod7Name1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod3Value1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod3Name1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod6Value1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod6Name1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod2Value1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod2Name1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod5Value1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod5Name1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod1Value1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mod1Name1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEQuality1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EELevel1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEBlueprint1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEEngineer1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_EEName1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_PIC_Type1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Health1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Active1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Priority1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Storage1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Mag1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Name1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Type1)
        Me.FRM_ShipSummary.Controls.Add(Me.MD_Back1)
        Me.FRM_ShipSummary.Controls.Add(Me.Value_ShipNameID)
        Me.FRM_ShipSummary.Controls.Add(Me.TXT_ShipNameID)
        Me.FRM_ShipSummary.Controls.Add(Me.Label1)
        Me.FRM_ShipSummary.Controls.Add(Me.Label175)
        Me.FRM_ShipSummary.Controls.Add(Me.Value_ShipTypeName)
        Me.FRM_ShipSummary.Controls.Add(Me.TXT_ShipTypeName)
        Me.FRM_ShipSummary.Controls.Add(Me.Label8)
        Me.FRM_ShipSummary.Controls.Add(Me.Value_ShipValues)
        Me.FRM_ShipSummary.Controls.Add(Me.TXT_ShipValues)
        Me.FRM_ShipSummary.Controls.Add(Me.Label10)
        Me.FRM_ShipSummary.Controls.Add(Me.Value_ShipRanges)
        Me.FRM_ShipSummary.Controls.Add(Me.TXT_ShipRanges)
        Me.FRM_ShipSummary.Controls.Add(Me.Label94)
        Me.FRM_ShipSummary.Controls.Add(Me.Value_ShipFuel)
        Me.FRM_ShipSummary.Controls.Add(Me.TXT_ShipFuel)
        Me.FRM_ShipSummary.Controls.Add(Me.Value_ShipMass)
        Me.FRM_ShipSummary.Controls.Add(Me.TXT_ShipMass)
        Me.FRM_ShipSummary.Controls.Add(Me.Label142)
        Me.FRM_ShipSummary.Controls.Add(Me.Label148)
        Me.FRM_ShipSummary.Controls.Add(Me.Value_ShipCargo)
        Me.FRM_ShipSummary.Controls.Add(Me.Label155)
        Me.FRM_ShipSummary.Controls.Add(Me.ShipPic)
        Me.FRM_ShipSummary.Controls.Add(Me.TXT_ShipCargo)
        Me.FRM_ShipSummary.Controls.Add(Me.Value_ShipPad)
        Me.FRM_ShipSummary.Controls.Add(Me.TXT_ShipPad)
        Me.FRM_ShipSummary.ForeColor = System.Drawing.Color.White
        Me.FRM_ShipSummary.Location = New System.Drawing.Point(338, 62)
        Me.FRM_ShipSummary.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_ShipSummary.Name = "FRM_ShipSummary"
        Me.FRM_ShipSummary.Size = New System.Drawing.Size(1847, 987)
        Me.FRM_ShipSummary.TabIndex = 2174
        Me.FRM_ShipSummary.Visible = False
        Me.TB_Value2.BackColor = System.Drawing.SystemColors.InfoText
        Me.TB_Value2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Value2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Value2.Location = New System.Drawing.Point(1263, 11)
        Me.TB_Value2.Multiline = True
        Me.TB_Value2.Name = "TB_Value2"
        Me.TB_Value2.Size = New System.Drawing.Size(284, 29)
        Me.TB_Value2.TabIndex = 2416
        Me.TB_Value2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_Value2.Visible = False
        Me.BTN_EditMass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_EditMass.Image = My.Resources.Resources.Edit_Value
        Me.BTN_EditMass.Location = New System.Drawing.Point(1236, 172)
        Me.BTN_EditMass.Name = "BTN_EditMass"
        Me.BTN_EditMass.Size = New System.Drawing.Size(28, 29)
        Me.BTN_EditMass.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BTN_EditMass.TabIndex = 2412
        Me.BTN_EditMass.TabStop = False
        Me.BTN_EditFuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_EditFuel.Image = My.Resources.Resources.Edit_Value
        Me.BTN_EditFuel.Location = New System.Drawing.Point(1236, 335)
        Me.BTN_EditFuel.Name = "BTN_EditFuel"
        Me.BTN_EditFuel.Size = New System.Drawing.Size(28, 29)
        Me.BTN_EditFuel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BTN_EditFuel.TabIndex = 2411
        Me.BTN_EditFuel.TabStop = False
        Me.BTN_EditCargo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_EditCargo.Image = My.Resources.Resources.Edit_Value
        Me.BTN_EditCargo.Location = New System.Drawing.Point(1236, 282)
        Me.BTN_EditCargo.Name = "BTN_EditCargo"
        Me.BTN_EditCargo.Size = New System.Drawing.Size(28, 29)
        Me.BTN_EditCargo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BTN_EditCargo.TabIndex = 2410
        Me.BTN_EditCargo.TabStop = False
        Me.BTN_EditRanges.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_EditRanges.Image = My.Resources.Resources.Edit_Value
        Me.BTN_EditRanges.Location = New System.Drawing.Point(1236, 389)
        Me.BTN_EditRanges.Name = "BTN_EditRanges"
        Me.BTN_EditRanges.Size = New System.Drawing.Size(28, 29)
        Me.BTN_EditRanges.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BTN_EditRanges.TabIndex = 2408
        Me.BTN_EditRanges.TabStop = False
        Me.TB_Value1.BackColor = System.Drawing.SystemColors.InfoText
        Me.TB_Value1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Value1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Value1.Location = New System.Drawing.Point(1551, 11)
        Me.TB_Value1.Multiline = True
        Me.TB_Value1.Name = "TB_Value1"
        Me.TB_Value1.Size = New System.Drawing.Size(284, 29)
        Me.TB_Value1.TabIndex = 2407
        Me.TB_Value1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_Value1.Visible = False
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(6, 48)
        Me.Label13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(1833, 5)
        Me.Label13.TabIndex = 2403
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_ShipSummary.BackColor = System.Drawing.Color.Black
        Me.TXT_ShipSummary.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipSummary.ForeColor = System.Drawing.Color.White
        Me.TXT_ShipSummary.Location = New System.Drawing.Point(10, 8)
        Me.TXT_ShipSummary.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ShipSummary.Name = "TXT_ShipSummary"
        Me.TXT_ShipSummary.Size = New System.Drawing.Size(1244, 45)
        Me.TXT_ShipSummary.TabIndex = 2404
        Me.TXT_ShipSummary.Text = "CURRENT SHIP SUMMARY"
        Me.TXT_ShipSummary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_AllModules.AutoEllipsis = True
        Me.BTN_AllModules.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_AllModules.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AllModules.ForeColor = System.Drawing.Color.Black
        Me.BTN_AllModules.Location = New System.Drawing.Point(14, 525)
        Me.BTN_AllModules.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_AllModules.Name = "BTN_AllModules"
        Me.BTN_AllModules.Size = New System.Drawing.Size(363, 43)
        Me.BTN_AllModules.TabIndex = 2402
        Me.BTN_AllModules.Text = "ALL MODULES"
        Me.BTN_AllModules.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MD_PIC_Aim4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_PIC_Aim4.Location = New System.Drawing.Point(714, 931)
        Me.MD_PIC_Aim4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MD_PIC_Aim4.Name = "MD_PIC_Aim4"
        Me.MD_PIC_Aim4.Size = New System.Drawing.Size(60, 46)
        Me.MD_PIC_Aim4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_PIC_Aim4.TabIndex = 2401
        Me.MD_PIC_Aim4.TabStop = False
        Me.MD_PIC_Aim3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_PIC_Aim3.Location = New System.Drawing.Point(714, 829)
        Me.MD_PIC_Aim3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MD_PIC_Aim3.Name = "MD_PIC_Aim3"
        Me.MD_PIC_Aim3.Size = New System.Drawing.Size(60, 46)
        Me.MD_PIC_Aim3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_PIC_Aim3.TabIndex = 2400
        Me.MD_PIC_Aim3.TabStop = False
        Me.MD_PIC_Aim2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_PIC_Aim2.Location = New System.Drawing.Point(714, 728)
        Me.MD_PIC_Aim2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MD_PIC_Aim2.Name = "MD_PIC_Aim2"
        Me.MD_PIC_Aim2.Size = New System.Drawing.Size(60, 46)
        Me.MD_PIC_Aim2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_PIC_Aim2.TabIndex = 2399
        Me.MD_PIC_Aim2.TabStop = False
        Me.MD_PIC_Aim1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_PIC_Aim1.Location = New System.Drawing.Point(714, 626)
        Me.MD_PIC_Aim1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MD_PIC_Aim1.Name = "MD_PIC_Aim1"
        Me.MD_PIC_Aim1.Size = New System.Drawing.Size(60, 46)
        Me.MD_PIC_Aim1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_PIC_Aim1.TabIndex = 2398
        Me.MD_PIC_Aim1.TabStop = False
        Me.BTN_UtilityMounts.AutoEllipsis = True
        Me.BTN_UtilityMounts.BackColor = System.Drawing.Color.Black
        Me.BTN_UtilityMounts.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_UtilityMounts.ForeColor = System.Drawing.Color.White
        Me.BTN_UtilityMounts.Location = New System.Drawing.Point(1470, 525)
        Me.BTN_UtilityMounts.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_UtilityMounts.Name = "BTN_UtilityMounts"
        Me.BTN_UtilityMounts.Size = New System.Drawing.Size(360, 43)
        Me.BTN_UtilityMounts.TabIndex = 2397
        Me.BTN_UtilityMounts.Text = "UTILITY MOUNTS"
        Me.BTN_UtilityMounts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MD_Mod8Value4.AutoEllipsis = True
        Me.MD_Mod8Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod8Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod8Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod8Value4.Location = New System.Drawing.Point(1522, 954)
        Me.MD_Mod8Value4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod8Value4.Name = "MD_Mod8Value4"
        Me.MD_Mod8Value4.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod8Value4.TabIndex = 2367
        Me.MD_Mod8Value4.Text = "+100 %"
        Me.MD_Mod8Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTN_Hardpoints.AutoEllipsis = True
        Me.BTN_Hardpoints.BackColor = System.Drawing.Color.Black
        Me.BTN_Hardpoints.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hardpoints.ForeColor = System.Drawing.Color.White
        Me.BTN_Hardpoints.Location = New System.Drawing.Point(1106, 525)
        Me.BTN_Hardpoints.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Hardpoints.Name = "BTN_Hardpoints"
        Me.BTN_Hardpoints.Size = New System.Drawing.Size(360, 43)
        Me.BTN_Hardpoints.TabIndex = 2396
        Me.BTN_Hardpoints.Text = "HARDPOINTS"
        Me.BTN_Hardpoints.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MD_Mod8Name4.AutoEllipsis = True
        Me.MD_Mod8Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod8Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod8Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod8Name4.Location = New System.Drawing.Point(1598, 954)
        Me.MD_Mod8Name4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod8Name4.Name = "MD_Mod8Name4"
        Me.MD_Mod8Name4.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod8Name4.TabIndex = 2366
        Me.MD_Mod8Name4.Text = "DamagePerSecond"
        Me.MD_Mod8Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_OptionalInternal.AutoEllipsis = True
        Me.BTN_OptionalInternal.BackColor = System.Drawing.Color.Black
        Me.BTN_OptionalInternal.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_OptionalInternal.ForeColor = System.Drawing.Color.White
        Me.BTN_OptionalInternal.Location = New System.Drawing.Point(742, 525)
        Me.BTN_OptionalInternal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_OptionalInternal.Name = "BTN_OptionalInternal"
        Me.BTN_OptionalInternal.Size = New System.Drawing.Size(360, 43)
        Me.BTN_OptionalInternal.TabIndex = 2395
        Me.BTN_OptionalInternal.Text = "OPTIONAL INTERNAL"
        Me.BTN_OptionalInternal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MD_Mod4Value4.AutoEllipsis = True
        Me.MD_Mod4Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod4Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod4Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod4Value4.Location = New System.Drawing.Point(1246, 954)
        Me.MD_Mod4Value4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod4Value4.Name = "MD_Mod4Value4"
        Me.MD_Mod4Value4.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod4Value4.TabIndex = 2365
        Me.MD_Mod4Value4.Text = "+100 %"
        Me.MD_Mod4Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTN_CoreInternal.AutoEllipsis = True
        Me.BTN_CoreInternal.BackColor = System.Drawing.Color.Black
        Me.BTN_CoreInternal.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CoreInternal.ForeColor = System.Drawing.Color.White
        Me.BTN_CoreInternal.Location = New System.Drawing.Point(380, 525)
        Me.BTN_CoreInternal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_CoreInternal.Name = "BTN_CoreInternal"
        Me.BTN_CoreInternal.Size = New System.Drawing.Size(360, 43)
        Me.BTN_CoreInternal.TabIndex = 2393
        Me.BTN_CoreInternal.Text = "CORE INTERNAL"
        Me.BTN_CoreInternal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label343.AutoEllipsis = True
        Me.Label343.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label343.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label343.ForeColor = System.Drawing.Color.Black
        Me.Label343.Location = New System.Drawing.Point(14, 568)
        Me.Label343.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(1816, 3)
        Me.Label343.TabIndex = 2394
        Me.Label343.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MD_Mod4Name4.AutoEllipsis = True
        Me.MD_Mod4Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod4Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod4Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod4Name4.Location = New System.Drawing.Point(1322, 954)
        Me.MD_Mod4Name4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod4Name4.Name = "MD_Mod4Name4"
        Me.MD_Mod4Name4.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod4Name4.TabIndex = 2364
        Me.MD_Mod4Name4.Text = "DamagePerSecond"
        Me.MD_Mod4Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MD_Mod7Value4.AutoEllipsis = True
        Me.MD_Mod7Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod7Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod7Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod7Value4.Location = New System.Drawing.Point(1522, 931)
        Me.MD_Mod7Value4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod7Value4.Name = "MD_Mod7Value4"
        Me.MD_Mod7Value4.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod7Value4.TabIndex = 2363
        Me.MD_Mod7Value4.Text = "+100 %"
        Me.MD_Mod7Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Mod7Name4.AutoEllipsis = True
        Me.MD_Mod7Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod7Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod7Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod7Name4.Location = New System.Drawing.Point(1598, 931)
        Me.MD_Mod7Name4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod7Name4.Name = "MD_Mod7Name4"
        Me.MD_Mod7Name4.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod7Name4.TabIndex = 2362
        Me.MD_Mod7Name4.Text = "DamagePerSecond"
        Me.MD_Mod7Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MD_Mod3Value4.AutoEllipsis = True
        Me.MD_Mod3Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod3Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod3Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod3Value4.Location = New System.Drawing.Point(1246, 931)
        Me.MD_Mod3Value4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod3Value4.Name = "MD_Mod3Value4"
        Me.MD_Mod3Value4.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod3Value4.TabIndex = 2361
        Me.MD_Mod3Value4.Text = "+100 %"
        Me.MD_Mod3Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Mod3Name4.AutoEllipsis = True
        Me.MD_Mod3Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod3Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod3Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod3Name4.Location = New System.Drawing.Point(1322, 931)
        Me.MD_Mod3Name4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod3Name4.Name = "MD_Mod3Name4"
        Me.MD_Mod3Name4.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod3Name4.TabIndex = 2360
        Me.MD_Mod3Name4.Text = "DamagePerSecond"
        Me.MD_Mod3Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MD_Mod6Value4.AutoEllipsis = True
        Me.MD_Mod6Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod6Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod6Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod6Value4.Location = New System.Drawing.Point(1522, 908)
        Me.MD_Mod6Value4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod6Value4.Name = "MD_Mod6Value4"
        Me.MD_Mod6Value4.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod6Value4.TabIndex = 2359
        Me.MD_Mod6Value4.Text = "+100 %"
        Me.MD_Mod6Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Mod6Name4.AutoEllipsis = True
        Me.MD_Mod6Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod6Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod6Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod6Name4.Location = New System.Drawing.Point(1598, 908)
        Me.MD_Mod6Name4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod6Name4.Name = "MD_Mod6Name4"
        Me.MD_Mod6Name4.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod6Name4.TabIndex = 2358
        Me.MD_Mod6Name4.Text = "DamagePerSecond"
        Me.MD_Mod6Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MD_Mod2Value4.AutoEllipsis = True
        Me.MD_Mod2Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod2Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod2Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod2Value4.Location = New System.Drawing.Point(1246, 908)
        Me.MD_Mod2Value4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod2Value4.Name = "MD_Mod2Value4"
        Me.MD_Mod2Value4.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod2Value4.TabIndex = 2357
        Me.MD_Mod2Value4.Text = "+100 %"
        Me.MD_Mod2Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Mod2Name4.AutoEllipsis = True
        Me.MD_Mod2Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod2Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod2Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod2Name4.Location = New System.Drawing.Point(1322, 908)
        Me.MD_Mod2Name4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod2Name4.Name = "MD_Mod2Name4"
        Me.MD_Mod2Name4.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod2Name4.TabIndex = 2356
        Me.MD_Mod2Name4.Text = "DamagePerSecond"
        Me.MD_Mod2Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MD_Mod5Value4.AutoEllipsis = True
        Me.MD_Mod5Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod5Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod5Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod5Value4.Location = New System.Drawing.Point(1522, 885)
        Me.MD_Mod5Value4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod5Value4.Name = "MD_Mod5Value4"
        Me.MD_Mod5Value4.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod5Value4.TabIndex = 2355
        Me.MD_Mod5Value4.Text = "+100 %"
        Me.MD_Mod5Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Mod5Name4.AutoEllipsis = True
        Me.MD_Mod5Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod5Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod5Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MD_Mod5Name4.Location = New System.Drawing.Point(1598, 885)
        Me.MD_Mod5Name4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod5Name4.Name = "MD_Mod5Name4"
        Me.MD_Mod5Name4.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod5Name4.TabIndex = 2354
        Me.MD_Mod5Name4.Text = "DamagePerSecond"
        Me.MD_Mod5Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MD_Mod1Value4.AutoEllipsis = True
        Me.MD_Mod1Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod1Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod1Value4.ForeColor = System.Drawing.Color.Lime
        Me.MD_Mod1Value4.Location = New System.Drawing.Point(1246, 885)
        Me.MD_Mod1Value4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod1Value4.Name = "MD_Mod1Value4"
        Me.MD_Mod1Value4.Size = New System.Drawing.Size(75, 23)
        Me.MD_Mod1Value4.TabIndex = 2353
        Me.MD_Mod1Value4.Text = "+100 %"
        Me.MD_Mod1Value4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Mod1Name4.AutoEllipsis = True
        Me.MD_Mod1Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_Mod1Name4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Mod1Name4.ForeColor = System.Drawing.Color.Aquamarine
        Me.MD_Mod1Name4.Location = New System.Drawing.Point(1322, 885)
        Me.MD_Mod1Name4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_Mod1Name4.Name = "MD_Mod1Name4"
        Me.MD_Mod1Name4.Size = New System.Drawing.Size(201, 23)
        Me.MD_Mod1Name4.TabIndex = 2352
        Me.MD_Mod1Name4.Text = "DamagePerSecond"
        Me.MD_Mod1Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MD_EEQuality4.AutoEllipsis = True
        Me.MD_EEQuality4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MD_EEQuality4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_EEQuality4.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MD_EEQuality4.Location = New System.Drawing.Point(1059, 915)
        Me.MD_EEQuality4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MD_EEQuality4.Name = "MD_EEQuality4"
        Me.MD_EEQuality4.Size = New System.Drawing.Size(176, 31)
    End Sub

End Class
