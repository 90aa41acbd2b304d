Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.FRM_Missions.Controls.Add(Me.MissionH_SDate6)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Status6)
        Me.FRM_Missions.Controls.Add(Me.MissionH_EDate5)
        Me.FRM_Missions.Controls.Add(Me.MissionH_SDate5)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Status5)
        Me.FRM_Missions.Controls.Add(Me.MissionH_EDate4)
        Me.FRM_Missions.Controls.Add(Me.MissionH_SDate4)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Status4)
        Me.FRM_Missions.Controls.Add(Me.MissionH_EDate3)
        Me.FRM_Missions.Controls.Add(Me.MissionH_SDate3)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Status3)
        Me.FRM_Missions.Controls.Add(Me.MissionH_EDate2)
        Me.FRM_Missions.Controls.Add(Me.MissionH_SDate2)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Status2)
        Me.FRM_Missions.Controls.Add(Me.MissionH_EDate1)
        Me.FRM_Missions.Controls.Add(Me.MissionH_SDate1)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Status1)
        Me.FRM_Missions.Controls.Add(Me.Value_MissionsKilled)
        Me.FRM_Missions.Controls.Add(Me.Value_MissionsPassengers)
        Me.FRM_Missions.Controls.Add(Me.Value_MissionsCargo)
        Me.FRM_Missions.Controls.Add(Me.Value_MissionsSalary)
        Me.FRM_Missions.Controls.Add(Me.Value_MissionFailed)
        Me.FRM_Missions.Controls.Add(Me.Missions_TXT_Wanted)
        Me.FRM_Missions.Controls.Add(Me.Missions_TXT_PassTrans)
        Me.FRM_Missions.Controls.Add(Me.SB_CompletedMissions)
        Me.FRM_Missions.Controls.Add(Me.Missions_TXT_CargoLoaded)
        Me.FRM_Missions.Controls.Add(Me.Missions_TXT_Salary)
        Me.FRM_Missions.Controls.Add(Me.Missions_TXT_Failed)
        Me.FRM_Missions.Controls.Add(Me.Missions_TXT_Completed)
        Me.FRM_Missions.Controls.Add(Me.MissIcon3)
        Me.FRM_Missions.Controls.Add(Me.MissIcon2)
        Me.FRM_Missions.Controls.Add(Me.FTR_Mine)
        Me.FRM_Missions.Controls.Add(Me.FTR_Pass)
        Me.FRM_Missions.Controls.Add(Me.FTR_Resc)
        Me.FRM_Missions.Controls.Add(Me.FTR_Skim)
        Me.FRM_Missions.Controls.Add(Me.FTR_Ass)
        Me.FRM_Missions.Controls.Add(Me.FTR_Base)
        Me.FRM_Missions.Controls.Add(Me.FTR_Char)
        Me.FRM_Missions.Controls.Add(Me.FTR_Coll)
        Me.FRM_Missions.Controls.Add(Me.FTR_Cour)
        Me.FRM_Missions.Controls.Add(Me.FTR_Deliv)
        Me.FRM_Missions.Controls.Add(Me.FTR_Ill)
        Me.FRM_Missions.Controls.Add(Me.FTR_Merc)
        Me.FRM_Missions.Controls.Add(Me.BTN_MissionsDetails)
        Me.FRM_Missions.Controls.Add(Me.BTN_MissionsTarget)
        Me.FRM_Missions.Controls.Add(Me.BTN_MissionsClients)
        Me.FRM_Missions.Controls.Add(Me.TXT_MissionsSummary)
        Me.FRM_Missions.Controls.Add(Me.TXT_MissionHistory)
        Me.FRM_Missions.Controls.Add(Me.Label61)
        Me.FRM_Missions.Controls.Add(Me.TXT_ActiveMissions)
        Me.FRM_Missions.Controls.Add(Me.MissIcon1)
        Me.FRM_Missions.Controls.Add(Me.SB_ActiveMissions)
        Me.FRM_Missions.Controls.Add(Me.MissName1)
        Me.FRM_Missions.Controls.Add(Me.MissLoc1)
        Me.FRM_Missions.Controls.Add(Me.Mission_Back1)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Name6)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Name5)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Name4)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Name3)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Name2)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Name1)
        Me.FRM_Missions.Controls.Add(Me.Mission_Back3)
        Me.FRM_Missions.Controls.Add(Me.Mission_Back2)
        Me.FRM_Missions.Controls.Add(Me.Value_MissionCompleted)
        Me.FRM_Missions.Controls.Add(Me.BTN_Trash)
        Me.FRM_Missions.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Missions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Missions.Location = New System.Drawing.Point(338, 46)
        Me.FRM_Missions.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Missions.Name = "FRM_Missions"
        Me.FRM_Missions.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Missions.Size = New System.Drawing.Size(1848, 1003)
        Me.FRM_Missions.TabIndex = 1323
        Me.FRM_Missions.TabStop = False
        Me.FRM_Missions.Text = "MISSION DATA"
        '
        'TXT_PFailed
        '
        Me.TXT_PFailed.AutoEllipsis = True
        Me.TXT_PFailed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PFailed.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PFailed.ForeColor = System.Drawing.Color.Black
        Me.TXT_PFailed.Location = New System.Drawing.Point(1240, 251)
        Me.TXT_PFailed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PFailed.Name = "TXT_PFailed"
        Me.TXT_PFailed.Size = New System.Drawing.Size(138, 31)
        Me.TXT_PFailed.TabIndex = 2137
        Me.TXT_PFailed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PComplete
        '
        Me.TXT_PComplete.AutoEllipsis = True
        Me.TXT_PComplete.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PComplete.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PComplete.ForeColor = System.Drawing.Color.Black
        Me.TXT_PComplete.Location = New System.Drawing.Point(1242, 205)
        Me.TXT_PComplete.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PComplete.Name = "TXT_PComplete"
        Me.TXT_PComplete.Size = New System.Drawing.Size(138, 31)
        Me.TXT_PComplete.TabIndex = 2136
        Me.TXT_PComplete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label157
        '
        Me.Label157.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label157.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label157.Location = New System.Drawing.Point(938, 942)
        Me.Label157.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(885, 2)
        Me.Label157.TabIndex = 2135
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissionH_EDate9
        '
        Me.MissionH_EDate9.AutoEllipsis = True
        Me.MissionH_EDate9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_EDate9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_EDate9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_EDate9.Location = New System.Drawing.Point(1450, 902)
        Me.MissionH_EDate9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_EDate9.Name = "MissionH_EDate9"
        Me.MissionH_EDate9.Size = New System.Drawing.Size(184, 31)
        Me.MissionH_EDate9.TabIndex = 2134
        Me.MissionH_EDate9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_EDate9.Visible = False
        '
        'MissionH_SDate9
        '
        Me.MissionH_SDate9.AutoEllipsis = True
        Me.MissionH_SDate9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_SDate9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_SDate9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_SDate9.Location = New System.Drawing.Point(1272, 902)
        Me.MissionH_SDate9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_SDate9.Name = "MissionH_SDate9"
        Me.MissionH_SDate9.Size = New System.Drawing.Size(183, 31)
        Me.MissionH_SDate9.TabIndex = 2133
        Me.MissionH_SDate9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_SDate9.Visible = False
        '
        'MissionH_Status9
        '
        Me.MissionH_Status9.AutoEllipsis = True
        Me.MissionH_Status9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Status9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Status9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Status9.Location = New System.Drawing.Point(1634, 902)
        Me.MissionH_Status9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Status9.Name = "MissionH_Status9"
        Me.MissionH_Status9.Size = New System.Drawing.Size(159, 31)
        Me.MissionH_Status9.TabIndex = 2132
        Me.MissionH_Status9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_Status9.Visible = False
        '
        'MissionH_EDate8
        '
        Me.MissionH_EDate8.AutoEllipsis = True
        Me.MissionH_EDate8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_EDate8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_EDate8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_EDate8.Location = New System.Drawing.Point(1450, 863)
        Me.MissionH_EDate8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_EDate8.Name = "MissionH_EDate8"
        Me.MissionH_EDate8.Size = New System.Drawing.Size(184, 31)
        Me.MissionH_EDate8.TabIndex = 2130
        Me.MissionH_EDate8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_EDate8.Visible = False
        '
        'MissionH_SDate8
        '
        Me.MissionH_SDate8.AutoEllipsis = True
        Me.MissionH_SDate8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_SDate8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_SDate8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_SDate8.Location = New System.Drawing.Point(1272, 863)
        Me.MissionH_SDate8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_SDate8.Name = "MissionH_SDate8"
        Me.MissionH_SDate8.Size = New System.Drawing.Size(183, 31)
        Me.MissionH_SDate8.TabIndex = 2129
        Me.MissionH_SDate8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_SDate8.Visible = False
        '
        'MissionH_Status8
        '
        Me.MissionH_Status8.AutoEllipsis = True
        Me.MissionH_Status8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Status8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Status8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Status8.Location = New System.Drawing.Point(1634, 863)
        Me.MissionH_Status8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Status8.Name = "MissionH_Status8"
        Me.MissionH_Status8.Size = New System.Drawing.Size(159, 31)
        Me.MissionH_Status8.TabIndex = 2128
        Me.MissionH_Status8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_Status8.Visible = False
        '
        'MissionH_EDate7
        '
        Me.MissionH_EDate7.AutoEllipsis = True
        Me.MissionH_EDate7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_EDate7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_EDate7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_EDate7.Location = New System.Drawing.Point(1450, 825)
        Me.MissionH_EDate7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_EDate7.Name = "MissionH_EDate7"
        Me.MissionH_EDate7.Size = New System.Drawing.Size(184, 31)
        Me.MissionH_EDate7.TabIndex = 2126
        Me.MissionH_EDate7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_EDate7.Visible = False
        '
        'MissionH_SDate7
        '
        Me.MissionH_SDate7.AutoEllipsis = True
        Me.MissionH_SDate7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_SDate7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_SDate7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_SDate7.Location = New System.Drawing.Point(1272, 825)
        Me.MissionH_SDate7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_SDate7.Name = "MissionH_SDate7"
        Me.MissionH_SDate7.Size = New System.Drawing.Size(183, 31)
        Me.MissionH_SDate7.TabIndex = 2125
        Me.MissionH_SDate7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_SDate7.Visible = False
        '
        'MissionH_Status7
        '
        Me.MissionH_Status7.AutoEllipsis = True
        Me.MissionH_Status7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Status7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Status7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Status7.Location = New System.Drawing.Point(1634, 825)
        Me.MissionH_Status7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Status7.Name = "MissionH_Status7"
        Me.MissionH_Status7.Size = New System.Drawing.Size(159, 31)
        Me.MissionH_Status7.TabIndex = 2124
        Me.MissionH_Status7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_Status7.Visible = False
        '
        'MissionH_Name9
        '
        Me.MissionH_Name9.AutoEllipsis = True
        Me.MissionH_Name9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Name9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Name9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Name9.Location = New System.Drawing.Point(938, 902)
        Me.MissionH_Name9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Name9.Name = "MissionH_Name9"
        Me.MissionH_Name9.Size = New System.Drawing.Size(338, 31)
        Me.MissionH_Name9.TabIndex = 2131
        Me.MissionH_Name9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissionH_Name9.Visible = False
        '
        'MissionH_Name8
        '
        Me.MissionH_Name8.AutoEllipsis = True
        Me.MissionH_Name8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Name8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Name8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Name8.Location = New System.Drawing.Point(938, 863)
        Me.MissionH_Name8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Name8.Name = "MissionH_Name8"
        Me.MissionH_Name8.Size = New System.Drawing.Size(338, 31)
        Me.MissionH_Name8.TabIndex = 2127
        Me.MissionH_Name8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissionH_Name8.Visible = False
        '
        'MissionH_Name7
        '
        Me.MissionH_Name7.AutoEllipsis = True
        Me.MissionH_Name7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Name7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Name7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Name7.Location = New System.Drawing.Point(938, 825)
        Me.MissionH_Name7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Name7.Name = "MissionH_Name7"
        Me.MissionH_Name7.Size = New System.Drawing.Size(338, 31)
        Me.MissionH_Name7.TabIndex = 2123
        Me.MissionH_Name7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissionH_Name7.Visible = False
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label92.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label92.Location = New System.Drawing.Point(14, 409)
        Me.Label92.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(870, 3)
        Me.Label92.TabIndex = 1803
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PIC_Wait
        '
        Me.PIC_Wait.BackColor = System.Drawing.Color.Black
        Me.PIC_Wait.Image = My.Resources.Resources.Work_indicator
        Me.PIC_Wait.Location = New System.Drawing.Point(840, 365)
        Me.PIC_Wait.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Wait.Name = "PIC_Wait"
        Me.PIC_Wait.Size = New System.Drawing.Size(45, 46)
        Me.PIC_Wait.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Wait.TabIndex = 2110
        Me.PIC_Wait.TabStop = False
        '
        'BTN_MissionSession
        '
        Me.BTN_MissionSession.BackColor = System.Drawing.Color.Black
        Me.BTN_MissionSession.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_MissionSession.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MissionSession.ForeColor = System.Drawing.Color.White
        Me.BTN_MissionSession.Location = New System.Drawing.Point(1388, 95)
        Me.BTN_MissionSession.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_MissionSession.Name = "BTN_MissionSession"
        Me.BTN_MissionSession.Size = New System.Drawing.Size(434, 30)
        Me.BTN_MissionSession.TabIndex = 2122
        Me.BTN_MissionSession.Text = "SESSION VALUES"
        Me.BTN_MissionSession.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_MissionTotal
        '
        Me.BTN_MissionTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_MissionTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_MissionTotal.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MissionTotal.ForeColor = System.Drawing.Color.Black
        Me.BTN_MissionTotal.Location = New System.Drawing.Point(938, 95)
        Me.BTN_MissionTotal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_MissionTotal.Name = "BTN_MissionTotal"
        Me.BTN_MissionTotal.Size = New System.Drawing.Size(434, 30)
        Me.BTN_MissionTotal.TabIndex = 2121
        Me.BTN_MissionTotal.Text = "TOTAL VALUES"
        Me.BTN_MissionTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label137.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label137.Location = New System.Drawing.Point(938, 78)
        Me.Label137.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(885, 3)
        Me.Label137.TabIndex = 2119
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MissionDisplay
        '
        Me.TXT_MissionDisplay.BackColor = System.Drawing.Color.Black
        Me.TXT_MissionDisplay.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MissionDisplay.ForeColor = System.Drawing.Color.White
        Me.TXT_MissionDisplay.Location = New System.Drawing.Point(938, 37)
        Me.TXT_MissionDisplay.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MissionDisplay.Name = "TXT_MissionDisplay"
        Me.TXT_MissionDisplay.Size = New System.Drawing.Size(885, 45)
        Me.TXT_MissionDisplay.TabIndex = 2120
        Me.TXT_MissionDisplay.Text = "DISPLAY"
        Me.TXT_MissionDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SaveNote
        '
        Me.BTN_SaveNote.AutoEllipsis = True
        Me.BTN_SaveNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_SaveNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SaveNote.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SaveNote.ForeColor = System.Drawing.Color.Black
        Me.BTN_SaveNote.Location = New System.Drawing.Point(705, 902)
        Me.BTN_SaveNote.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_SaveNote.Name = "BTN_SaveNote"
        Me.BTN_SaveNote.Size = New System.Drawing.Size(178, 82)
        Me.BTN_SaveNote.TabIndex = 2111
        Me.BTN_SaveNote.Text = "SAVE CHANGES"
        Me.BTN_SaveNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MissionNote
        '
        Me.MissionNote.BackColor = System.Drawing.Color.Black
        Me.MissionNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissionNote.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionNote.Location = New System.Drawing.Point(14, 902)
        Me.MissionNote.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MissionNote.Multiline = True
        Me.MissionNote.Name = "MissionNote"
        Me.MissionNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MissionNote.Size = New System.Drawing.Size(689, 82)
        Me.MissionNote.TabIndex = 1333
        Me.MissionNote.TabStop = False
        '
        'MissionTreeView
        '
        Me.MissionTreeView.BackColor = System.Drawing.Color.Black
        Me.MissionTreeView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissionTreeView.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionTreeView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionTreeView.HideSelection = False
        Me.MissionTreeView.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionTreeView.Location = New System.Drawing.Point(14, 417)
        Me.MissionTreeView.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MissionTreeView.Name = "MissionTreeView"
        Me.MissionTreeView.Size = New System.Drawing.Size(869, 474)
        Me.MissionTreeView.TabIndex = 1326
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label139.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label139.Location = New System.Drawing.Point(938, 188)
        Me.Label139.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(885, 3)
        Me.Label139.TabIndex = 2118
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDist3
        '
        Me.MissDist3.AutoEllipsis = True
        Me.MissDist3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissDist3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDist3.ForeColor = System.Drawing.Color.White
        Me.MissDist3.Location = New System.Drawing.Point(602, 314)
        Me.MissDist3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissDist3.Name = "MissDist3"
        Me.MissDist3.Size = New System.Drawing.Size(255, 31)
        Me.MissDist3.TabIndex = 1830
        Me.MissDist3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MissDist3.Visible = False
        '
        'MissDist2
        '
        Me.MissDist2.AutoEllipsis = True
        Me.MissDist2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissDist2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDist2.ForeColor = System.Drawing.Color.White
        Me.MissDist2.Location = New System.Drawing.Point(602, 222)
        Me.MissDist2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissDist2.Name = "MissDist2"
        Me.MissDist2.Size = New System.Drawing.Size(255, 31)
        Me.MissDist2.TabIndex = 1824
        Me.MissDist2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MissDist2.Visible = False
        '
        'MissTime3
        '
        Me.MissTime3.AutoEllipsis = True
        Me.MissTime3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissTime3.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissTime3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissTime3.Location = New System.Drawing.Point(602, 274)
        Me.MissTime3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissTime3.Name = "MissTime3"
        Me.MissTime3.Size = New System.Drawing.Size(255, 45)
        Me.MissTime3.TabIndex = 1831
        Me.MissTime3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MissTime3.Visible = False
        '
        'MissTime2
        '
        Me.MissTime2.AutoEllipsis = True
        Me.MissTime2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissTime2.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissTime2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissTime2.Location = New System.Drawing.Point(602, 182)
        Me.MissTime2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissTime2.Name = "MissTime2"
        Me.MissTime2.Size = New System.Drawing.Size(255, 45)
        Me.MissTime2.TabIndex = 1825
        Me.MissTime2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MissTime2.Visible = False
        '
        'MissDist1
        '
        Me.MissDist1.AutoEllipsis = True
        Me.MissDist1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissDist1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDist1.ForeColor = System.Drawing.Color.White
        Me.MissDist1.Location = New System.Drawing.Point(603, 134)
        Me.MissDist1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissDist1.Name = "MissDist1"
        Me.MissDist1.Size = New System.Drawing.Size(255, 31)
        Me.MissDist1.TabIndex = 1787
        Me.MissDist1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MissDist1.Visible = False
        '
        'MissTime1
        '
        Me.MissTime1.AutoEllipsis = True
        Me.MissTime1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissTime1.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissTime1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissTime1.Location = New System.Drawing.Point(602, 94)
        Me.MissTime1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissTime1.Name = "MissTime1"
        Me.MissTime1.Size = New System.Drawing.Size(255, 45)
        Me.MissTime1.TabIndex = 1788
        Me.MissTime1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MissTime1.Visible = False
        '
        'BTN_MissionsSystems
        '
        Me.BTN_MissionsSystems.AutoEllipsis = True
        Me.BTN_MissionsSystems.BackColor = System.Drawing.Color.Black
        Me.BTN_MissionsSystems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_MissionsSystems.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_MissionsSystems.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MissionsSystems.ForeColor = System.Drawing.Color.White
        Me.BTN_MissionsSystems.Location = New System.Drawing.Point(452, 366)
        Me.BTN_MissionsSystems.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_MissionsSystems.Name = "BTN_MissionsSystems"
        Me.BTN_MissionsSystems.Size = New System.Drawing.Size(210, 44)
        Me.BTN_MissionsSystems.TabIndex = 2109
        Me.BTN_MissionsSystems.Text = "SYSTEMS"
        Me.BTN_MissionsSystems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissName3
        '
        Me.MissName3.AutoEllipsis = True
        Me.MissName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissName3.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissName3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissName3.Location = New System.Drawing.Point(100, 269)
        Me.MissName3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissName3.Name = "MissName3"
        Me.MissName3.Size = New System.Drawing.Size(576, 45)
        Me.MissName3.TabIndex = 1826
        Me.MissName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissName3.Visible = False
        '
        'MissLoc3
        '
        Me.MissLoc3.AutoEllipsis = True
        Me.MissLoc3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissLoc3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissLoc3.ForeColor = System.Drawing.Color.White
        Me.MissLoc3.Location = New System.Drawing.Point(100, 309)
        Me.MissLoc3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissLoc3.Name = "MissLoc3"
        Me.MissLoc3.Size = New System.Drawing.Size(576, 31)
        Me.MissLoc3.TabIndex = 1828
        Me.MissLoc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissLoc3.Visible = False
        '
        'MissName2
        '
        Me.MissName2.AutoEllipsis = True
        Me.MissName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissName2.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissName2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissName2.Location = New System.Drawing.Point(100, 182)
        Me.MissName2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissName2.Name = "MissName2"
        Me.MissName2.Size = New System.Drawing.Size(576, 45)
        Me.MissName2.TabIndex = 1820
        Me.MissName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissName2.Visible = False
        '
        'MissLoc2
        '
        Me.MissLoc2.AutoEllipsis = True
        Me.MissLoc2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissLoc2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissLoc2.ForeColor = System.Drawing.Color.White
        Me.MissLoc2.Location = New System.Drawing.Point(100, 222)
        Me.MissLoc2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissLoc2.Name = "MissLoc2"
        Me.MissLoc2.Size = New System.Drawing.Size(576, 31)
        Me.MissLoc2.TabIndex = 1822
        Me.MissLoc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissLoc2.Visible = False
        '
        'SortDir_Status_WD3
        '
        Me.SortDir_Status_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SortDir_Status_WD3.Font = New System.Drawing.Font("Wingdings 3", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SortDir_Status_WD3.ForeColor = System.Drawing.Color.Black
        Me.SortDir_Status_WD3.Location = New System.Drawing.Point(1762, 557)
        Me.SortDir_Status_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SortDir_Status_WD3.Name = "SortDir_Status_WD3"
        Me.SortDir_Status_WD3.Size = New System.Drawing.Size(30, 31)
        Me.SortDir_Status_WD3.TabIndex = 2108
        Me.SortDir_Status_WD3.Text = "q"
        Me.SortDir_Status_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SortDir_End_WD3
        '
        Me.SortDir_End_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SortDir_End_WD3.Font = New System.Drawing.Font("Wingdings 3", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SortDir_End_WD3.ForeColor = System.Drawing.Color.Black
        Me.SortDir_End_WD3.Location = New System.Drawing.Point(1602, 557)
        Me.SortDir_End_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SortDir_End_WD3.Name = "SortDir_End_WD3"
        Me.SortDir_End_WD3.Size = New System.Drawing.Size(30, 31)
        Me.SortDir_End_WD3.TabIndex = 2107
        Me.SortDir_End_WD3.Text = "q"
        Me.SortDir_End_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SortDir_Start_WD3
        '
        Me.SortDir_Start_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SortDir_Start_WD3.Font = New System.Drawing.Font("Wingdings 3", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SortDir_Start_WD3.ForeColor = System.Drawing.Color.Black
        Me.SortDir_Start_WD3.Location = New System.Drawing.Point(1424, 557)
        Me.SortDir_Start_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SortDir_Start_WD3.Name = "SortDir_Start_WD3"
        Me.SortDir_Start_WD3.Size = New System.Drawing.Size(30, 31)
        Me.SortDir_Start_WD3.TabIndex = 2106
        Me.SortDir_Start_WD3.Text = "q"
        Me.SortDir_Start_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SortDir_Type_WD3
        '
        Me.SortDir_Type_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SortDir_Type_WD3.Font = New System.Drawing.Font("Wingdings 3", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SortDir_Type_WD3.ForeColor = System.Drawing.Color.Black
        Me.SortDir_Type_WD3.Location = New System.Drawing.Point(1242, 557)
        Me.SortDir_Type_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SortDir_Type_WD3.Name = "SortDir_Type_WD3"
        Me.SortDir_Type_WD3.Size = New System.Drawing.Size(30, 31)
        Me.SortDir_Type_WD3.TabIndex = 2105
        Me.SortDir_Type_WD3.Text = "q"
        Me.SortDir_Type_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label90.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label90.Location = New System.Drawing.Point(938, 543)
        Me.Label90.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(885, 3)
        Me.Label90.TabIndex = 1801
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FTR_Scan
        '
        Me.FTR_Scan.BackColor = System.Drawing.Color.Black
        Me.FTR_Scan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTR_Scan.Image = My.Resources.Resources.Miss_PlanetaryData
        Me.FTR_Scan.Location = New System.Drawing.Point(1532, 951)
        Me.FTR_Scan.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FTR_Scan.Name = "FTR_Scan"
        Me.FTR_Scan.Size = New System.Drawing.Size(44, 40)
        Me.FTR_Scan.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FTR_Scan.TabIndex = 1875
        Me.FTR_Scan.TabStop = False
        '
        'TXT_End
        '
        Me.TXT_End.AutoEllipsis = True
        Me.TXT_End.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_End.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_End.ForeColor = System.Drawing.Color.Black
        Me.TXT_End.Location = New System.Drawing.Point(1462, 557)
        Me.TXT_End.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_End.Name = "TXT_End"
        Me.TXT_End.Size = New System.Drawing.Size(172, 31)
        Me.TXT_End.TabIndex = 1874
        Me.TXT_End.Text = "END"
        Me.TXT_End.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Start
        '
        Me.TXT_Start.AutoEllipsis = True
        Me.TXT_Start.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Start.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Start.ForeColor = System.Drawing.Color.Black
        Me.TXT_Start.Location = New System.Drawing.Point(1282, 557)
        Me.TXT_Start.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Start.Name = "TXT_Start"
        Me.TXT_Start.Size = New System.Drawing.Size(172, 31)
        Me.TXT_Start.TabIndex = 1873
        Me.TXT_Start.Text = "START"
        Me.TXT_Start.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Status
        '
        Me.TXT_Status.AutoEllipsis = True
        Me.TXT_Status.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Status.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Status.ForeColor = System.Drawing.Color.Black
        Me.TXT_Status.Location = New System.Drawing.Point(1642, 557)
        Me.TXT_Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Status.Name = "TXT_Status"
        Me.TXT_Status.Size = New System.Drawing.Size(150, 31)
        Me.TXT_Status.TabIndex = 1872
        Me.TXT_Status.Text = "STATUS"
        Me.TXT_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MissionType
        '
        Me.TXT_MissionType.AutoEllipsis = True
        Me.TXT_MissionType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MissionType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MissionType.ForeColor = System.Drawing.Color.Black
        Me.TXT_MissionType.Location = New System.Drawing.Point(938, 557)
        Me.TXT_MissionType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MissionType.Name = "TXT_MissionType"
        Me.TXT_MissionType.Size = New System.Drawing.Size(338, 31)
        Me.TXT_MissionType.TabIndex = 1871
        Me.TXT_MissionType.Text = "MISSION TYPE"
        Me.TXT_MissionType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissionH_EDate6
        '
        Me.MissionH_EDate6.AutoEllipsis = True
        Me.MissionH_EDate6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_EDate6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_EDate6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_EDate6.Location = New System.Drawing.Point(1450, 786)
        Me.MissionH_EDate6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_EDate6.Name = "MissionH_EDate6"
        Me.MissionH_EDate6.Size = New System.Drawing.Size(184, 31)
        Me.MissionH_EDate6.TabIndex = 1870
        Me.MissionH_EDate6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_EDate6.Visible = False
        '
        'MissionH_SDate6
        '
        Me.MissionH_SDate6.AutoEllipsis = True
        Me.MissionH_SDate6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_SDate6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_SDate6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_SDate6.Location = New System.Drawing.Point(1272, 786)
        Me.MissionH_SDate6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_SDate6.Name = "MissionH_SDate6"
        Me.MissionH_SDate6.Size = New System.Drawing.Size(183, 31)
        Me.MissionH_SDate6.TabIndex = 1869
        Me.MissionH_SDate6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_SDate6.Visible = False
        '
        'MissionH_Status6
        '
        Me.MissionH_Status6.AutoEllipsis = True
        Me.MissionH_Status6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Status6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Status6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Status6.Location = New System.Drawing.Point(1634, 786)
        Me.MissionH_Status6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Status6.Name = "MissionH_Status6"
        Me.MissionH_Status6.Size = New System.Drawing.Size(159, 31)
        Me.MissionH_Status6.TabIndex = 1868
        Me.MissionH_Status6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_Status6.Visible = False
        '
        'MissionH_EDate5
        '
        Me.MissionH_EDate5.AutoEllipsis = True
        Me.MissionH_EDate5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_EDate5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_EDate5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_EDate5.Location = New System.Drawing.Point(1450, 748)
        Me.MissionH_EDate5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_EDate5.Name = "MissionH_EDate5"
        Me.MissionH_EDate5.Size = New System.Drawing.Size(184, 31)
        Me.MissionH_EDate5.TabIndex = 1866
        Me.MissionH_EDate5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_EDate5.Visible = False
        '
        'MissionH_SDate5
        '
        Me.MissionH_SDate5.AutoEllipsis = True
        Me.MissionH_SDate5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_SDate5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_SDate5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_SDate5.Location = New System.Drawing.Point(1272, 748)
        Me.MissionH_SDate5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_SDate5.Name = "MissionH_SDate5"
        Me.MissionH_SDate5.Size = New System.Drawing.Size(183, 31)
        Me.MissionH_SDate5.TabIndex = 1865
        Me.MissionH_SDate5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_SDate5.Visible = False
        '
        'MissionH_Status5
        '
        Me.MissionH_Status5.AutoEllipsis = True
        Me.MissionH_Status5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Status5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Status5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Status5.Location = New System.Drawing.Point(1634, 748)
        Me.MissionH_Status5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Status5.Name = "MissionH_Status5"
        Me.MissionH_Status5.Size = New System.Drawing.Size(159, 31)
        Me.MissionH_Status5.TabIndex = 1864
        Me.MissionH_Status5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_Status5.Visible = False
        '
        'MissionH_EDate4
        '
        Me.MissionH_EDate4.AutoEllipsis = True
        Me.MissionH_EDate4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_EDate4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_EDate4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_EDate4.Location = New System.Drawing.Point(1450, 709)
        Me.MissionH_EDate4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_EDate4.Name = "MissionH_EDate4"
        Me.MissionH_EDate4.Size = New System.Drawing.Size(184, 31)
        Me.MissionH_EDate4.TabIndex = 1862
        Me.MissionH_EDate4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_EDate4.Visible = False
        '
        'MissionH_SDate4
        '
        Me.MissionH_SDate4.AutoEllipsis = True
        Me.MissionH_SDate4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_SDate4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_SDate4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_SDate4.Location = New System.Drawing.Point(1272, 709)
        Me.MissionH_SDate4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_SDate4.Name = "MissionH_SDate4"
        Me.MissionH_SDate4.Size = New System.Drawing.Size(183, 31)
        Me.MissionH_SDate4.TabIndex = 1861
        Me.MissionH_SDate4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_SDate4.Visible = False
        '
        'MissionH_Status4
        '
        Me.MissionH_Status4.AutoEllipsis = True
        Me.MissionH_Status4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Status4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Status4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Status4.Location = New System.Drawing.Point(1634, 709)
        Me.MissionH_Status4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Status4.Name = "MissionH_Status4"
        Me.MissionH_Status4.Size = New System.Drawing.Size(159, 31)
        Me.MissionH_Status4.TabIndex = 1860
        Me.MissionH_Status4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_Status4.Visible = False
        '
        'MissionH_EDate3
        '
        Me.MissionH_EDate3.AutoEllipsis = True
        Me.MissionH_EDate3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_EDate3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_EDate3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_EDate3.Location = New System.Drawing.Point(1450, 671)
        Me.MissionH_EDate3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_EDate3.Name = "MissionH_EDate3"
        Me.MissionH_EDate3.Size = New System.Drawing.Size(184, 31)
        Me.MissionH_EDate3.TabIndex = 1858
        Me.MissionH_EDate3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_EDate3.Visible = False
        '
        'MissionH_SDate3
        '
        Me.MissionH_SDate3.AutoEllipsis = True
        Me.MissionH_SDate3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_SDate3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_SDate3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_SDate3.Location = New System.Drawing.Point(1272, 671)
        Me.MissionH_SDate3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_SDate3.Name = "MissionH_SDate3"
        Me.MissionH_SDate3.Size = New System.Drawing.Size(183, 31)
        Me.MissionH_SDate3.TabIndex = 1857
        Me.MissionH_SDate3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_SDate3.Visible = False
        '
        'MissionH_Status3
        '
        Me.MissionH_Status3.AutoEllipsis = True
        Me.MissionH_Status3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Status3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Status3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Status3.Location = New System.Drawing.Point(1634, 671)
        Me.MissionH_Status3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Status3.Name = "MissionH_Status3"
        Me.MissionH_Status3.Size = New System.Drawing.Size(159, 31)
        Me.MissionH_Status3.TabIndex = 1856
        Me.MissionH_Status3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_Status3.Visible = False
        '
        'MissionH_EDate2
        '
        Me.MissionH_EDate2.AutoEllipsis = True
        Me.MissionH_EDate2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_EDate2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_EDate2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_EDate2.Location = New System.Drawing.Point(1450, 632)
        Me.MissionH_EDate2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_EDate2.Name = "MissionH_EDate2"
        Me.MissionH_EDate2.Size = New System.Drawing.Size(184, 31)
        Me.MissionH_EDate2.TabIndex = 1854
        Me.MissionH_EDate2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_EDate2.Visible = False
        '
        'MissionH_SDate2
        '
        Me.MissionH_SDate2.AutoEllipsis = True
        Me.MissionH_SDate2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_SDate2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_SDate2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_SDate2.Location = New System.Drawing.Point(1272, 632)
        Me.MissionH_SDate2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_SDate2.Name = "MissionH_SDate2"
        Me.MissionH_SDate2.Size = New System.Drawing.Size(183, 31)
        Me.MissionH_SDate2.TabIndex = 1853
        Me.MissionH_SDate2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_SDate2.Visible = False
        '
        'MissionH_Status2
        '
        Me.MissionH_Status2.AutoEllipsis = True
        Me.MissionH_Status2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Status2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Status2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Status2.Location = New System.Drawing.Point(1634, 632)
        Me.MissionH_Status2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Status2.Name = "MissionH_Status2"
        Me.MissionH_Status2.Size = New System.Drawing.Size(159, 31)
        Me.MissionH_Status2.TabIndex = 1852
        Me.MissionH_Status2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_Status2.Visible = False
        '
        'MissionH_EDate1
        '
        Me.MissionH_EDate1.AutoEllipsis = True
        Me.MissionH_EDate1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_EDate1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_EDate1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_EDate1.Location = New System.Drawing.Point(1450, 594)
        Me.MissionH_EDate1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_EDate1.Name = "MissionH_EDate1"
        Me.MissionH_EDate1.Size = New System.Drawing.Size(184, 31)
        Me.MissionH_EDate1.TabIndex = 1850
        Me.MissionH_EDate1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_EDate1.Visible = False
        '
        'MissionH_SDate1
        '
        Me.MissionH_SDate1.AutoEllipsis = True
        Me.MissionH_SDate1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_SDate1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_SDate1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_SDate1.Location = New System.Drawing.Point(1272, 594)
        Me.MissionH_SDate1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_SDate1.Name = "MissionH_SDate1"
        Me.MissionH_SDate1.Size = New System.Drawing.Size(183, 31)
        Me.MissionH_SDate1.TabIndex = 1849
        Me.MissionH_SDate1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_SDate1.Visible = False
        '
        'MissionH_Status1
        '
        Me.MissionH_Status1.AutoEllipsis = True
        Me.MissionH_Status1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Status1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Status1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Status1.Location = New System.Drawing.Point(1634, 594)
        Me.MissionH_Status1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Status1.Name = "MissionH_Status1"
        Me.MissionH_Status1.Size = New System.Drawing.Size(159, 31)
        Me.MissionH_Status1.TabIndex = 1848
        Me.MissionH_Status1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissionH_Status1.Visible = False
        '
        'Value_MissionsKilled
        '
        Me.Value_MissionsKilled.AutoEllipsis = True
        Me.Value_MissionsKilled.BackColor = System.Drawing.Color.Black
        Me.Value_MissionsKilled.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MissionsKilled.ForeColor = System.Drawing.Color.White
        Me.Value_MissionsKilled.Location = New System.Drawing.Point(1380, 435)
        Me.Value_MissionsKilled.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_MissionsKilled.Name = "Value_MissionsKilled"
        Me.Value_MissionsKilled.Size = New System.Drawing.Size(442, 31)
        Me.Value_MissionsKilled.TabIndex = 1844
        Me.Value_MissionsKilled.Text = "000 KILLS"
        Me.Value_MissionsKilled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_MissionsPassengers
        '
        Me.Value_MissionsPassengers.AutoEllipsis = True
        Me.Value_MissionsPassengers.BackColor = System.Drawing.Color.Black
        Me.Value_MissionsPassengers.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MissionsPassengers.ForeColor = System.Drawing.Color.White
        Me.Value_MissionsPassengers.Location = New System.Drawing.Point(1380, 389)
        Me.Value_MissionsPassengers.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_MissionsPassengers.Name = "Value_MissionsPassengers"
        Me.Value_MissionsPassengers.Size = New System.Drawing.Size(442, 31)
        Me.Value_MissionsPassengers.TabIndex = 1843
        Me.Value_MissionsPassengers.Text = "000 PASSENGERS"
        Me.Value_MissionsPassengers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_MissionsCargo
        '
        Me.Value_MissionsCargo.AutoEllipsis = True
        Me.Value_MissionsCargo.BackColor = System.Drawing.Color.Black
        Me.Value_MissionsCargo.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MissionsCargo.ForeColor = System.Drawing.Color.White
        Me.Value_MissionsCargo.Location = New System.Drawing.Point(1380, 343)
        Me.Value_MissionsCargo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_MissionsCargo.Name = "Value_MissionsCargo"
    End Sub

End Class
