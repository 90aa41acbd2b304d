Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    'INFORMAZIONI SU: Personale

    'STATO: Traduzioni completate
    'Processo di formattazione completato - 30 Gennaio 2023
    'processo di ricerca completato - 30 Gennaio 2023


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Personal))
        Me.Value_MissionsCargo.Size = New System.Drawing.Size(442, 31)
        Me.Value_MissionsCargo.TabIndex = 1842
        Me.Value_MissionsCargo.Text = "000 UNITS"
        Me.Value_MissionsCargo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_MissionsSalary
        '
        Me.Value_MissionsSalary.AutoEllipsis = True
        Me.Value_MissionsSalary.BackColor = System.Drawing.Color.Black
        Me.Value_MissionsSalary.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MissionsSalary.ForeColor = System.Drawing.Color.White
        Me.Value_MissionsSalary.Location = New System.Drawing.Point(1380, 297)
        Me.Value_MissionsSalary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_MissionsSalary.Name = "Value_MissionsSalary"
        Me.Value_MissionsSalary.Size = New System.Drawing.Size(442, 31)
        Me.Value_MissionsSalary.TabIndex = 1841
        Me.Value_MissionsSalary.Text = "000.000.000 CR."
        Me.Value_MissionsSalary.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_MissionFailed
        '
        Me.Value_MissionFailed.AutoEllipsis = True
        Me.Value_MissionFailed.BackColor = System.Drawing.Color.Black
        Me.Value_MissionFailed.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MissionFailed.ForeColor = System.Drawing.Color.White
        Me.Value_MissionFailed.Location = New System.Drawing.Point(1380, 251)
        Me.Value_MissionFailed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_MissionFailed.Name = "Value_MissionFailed"
        Me.Value_MissionFailed.Size = New System.Drawing.Size(442, 31)
        Me.Value_MissionFailed.TabIndex = 1840
        Me.Value_MissionFailed.Text = "000 MISSIONS"
        Me.Value_MissionFailed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Missions_TXT_Wanted
        '
        Me.Missions_TXT_Wanted.AutoEllipsis = True
        Me.Missions_TXT_Wanted.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Missions_TXT_Wanted.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Missions_TXT_Wanted.ForeColor = System.Drawing.Color.Black
        Me.Missions_TXT_Wanted.Location = New System.Drawing.Point(938, 435)
        Me.Missions_TXT_Wanted.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Missions_TXT_Wanted.Name = "Missions_TXT_Wanted"
        Me.Missions_TXT_Wanted.Size = New System.Drawing.Size(442, 31)
        Me.Missions_TXT_Wanted.TabIndex = 1838
        Me.Missions_TXT_Wanted.Text = "WANTED KILLED"
        Me.Missions_TXT_Wanted.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Missions_TXT_PassTrans
        '
        Me.Missions_TXT_PassTrans.AutoEllipsis = True
        Me.Missions_TXT_PassTrans.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Missions_TXT_PassTrans.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Missions_TXT_PassTrans.ForeColor = System.Drawing.Color.Black
        Me.Missions_TXT_PassTrans.Location = New System.Drawing.Point(938, 389)
        Me.Missions_TXT_PassTrans.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Missions_TXT_PassTrans.Name = "Missions_TXT_PassTrans"
        Me.Missions_TXT_PassTrans.Size = New System.Drawing.Size(442, 31)
        Me.Missions_TXT_PassTrans.TabIndex = 1837
        Me.Missions_TXT_PassTrans.Text = "PASSENGERS TRANSPORTED"
        Me.Missions_TXT_PassTrans.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SB_CompletedMissions
        '
        Me.SB_CompletedMissions.LargeChange = 1
        Me.SB_CompletedMissions.Location = New System.Drawing.Point(1802, 594)
        Me.SB_CompletedMissions.Name = "SB_CompletedMissions"
        Me.SB_CompletedMissions.Size = New System.Drawing.Size(14, 338)
        Me.SB_CompletedMissions.TabIndex = 1836
        '
        'Missions_TXT_CargoLoaded
        '
        Me.Missions_TXT_CargoLoaded.AutoEllipsis = True
        Me.Missions_TXT_CargoLoaded.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Missions_TXT_CargoLoaded.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Missions_TXT_CargoLoaded.ForeColor = System.Drawing.Color.Black
        Me.Missions_TXT_CargoLoaded.Location = New System.Drawing.Point(938, 343)
        Me.Missions_TXT_CargoLoaded.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Missions_TXT_CargoLoaded.Name = "Missions_TXT_CargoLoaded"
        Me.Missions_TXT_CargoLoaded.Size = New System.Drawing.Size(442, 31)
        Me.Missions_TXT_CargoLoaded.TabIndex = 1835
        Me.Missions_TXT_CargoLoaded.Text = "CARGO LOADED"
        Me.Missions_TXT_CargoLoaded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Missions_TXT_Salary
        '
        Me.Missions_TXT_Salary.AutoEllipsis = True
        Me.Missions_TXT_Salary.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Missions_TXT_Salary.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Missions_TXT_Salary.ForeColor = System.Drawing.Color.Black
        Me.Missions_TXT_Salary.Location = New System.Drawing.Point(938, 297)
        Me.Missions_TXT_Salary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Missions_TXT_Salary.Name = "Missions_TXT_Salary"
        Me.Missions_TXT_Salary.Size = New System.Drawing.Size(442, 31)
        Me.Missions_TXT_Salary.TabIndex = 1834
        Me.Missions_TXT_Salary.Text = "SALARY RECEIVED"
        Me.Missions_TXT_Salary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Missions_TXT_Failed
        '
        Me.Missions_TXT_Failed.AutoEllipsis = True
        Me.Missions_TXT_Failed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Missions_TXT_Failed.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Missions_TXT_Failed.ForeColor = System.Drawing.Color.Black
        Me.Missions_TXT_Failed.Location = New System.Drawing.Point(938, 251)
        Me.Missions_TXT_Failed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Missions_TXT_Failed.Name = "Missions_TXT_Failed"
        Me.Missions_TXT_Failed.Size = New System.Drawing.Size(442, 31)
        Me.Missions_TXT_Failed.TabIndex = 1833
        Me.Missions_TXT_Failed.Text = "FAILED"
        Me.Missions_TXT_Failed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Missions_TXT_Completed
        '
        Me.Missions_TXT_Completed.AutoEllipsis = True
        Me.Missions_TXT_Completed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Missions_TXT_Completed.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Missions_TXT_Completed.ForeColor = System.Drawing.Color.Black
        Me.Missions_TXT_Completed.Location = New System.Drawing.Point(938, 205)
        Me.Missions_TXT_Completed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Missions_TXT_Completed.Name = "Missions_TXT_Completed"
        Me.Missions_TXT_Completed.Size = New System.Drawing.Size(442, 31)
        Me.Missions_TXT_Completed.TabIndex = 1832
        Me.Missions_TXT_Completed.Text = "COMPLETED"
        Me.Missions_TXT_Completed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissIcon3
        '
        Me.MissIcon3.BackColor = System.Drawing.Color.Black
        Me.MissIcon3.Location = New System.Drawing.Point(16, 269)
        Me.MissIcon3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MissIcon3.Name = "MissIcon3"
        Me.MissIcon3.Size = New System.Drawing.Size(80, 74)
        Me.MissIcon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissIcon3.TabIndex = 1827
        Me.MissIcon3.TabStop = False
        '
        'MissIcon2
        '
        Me.MissIcon2.BackColor = System.Drawing.Color.Black
        Me.MissIcon2.Location = New System.Drawing.Point(16, 182)
        Me.MissIcon2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MissIcon2.Name = "MissIcon2"
        Me.MissIcon2.Size = New System.Drawing.Size(80, 74)
        Me.MissIcon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissIcon2.TabIndex = 1821
        Me.MissIcon2.TabStop = False
        '
        'FTR_Mine
        '
        Me.FTR_Mine.BackColor = System.Drawing.Color.Black
        Me.FTR_Mine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTR_Mine.Image = My.Resources.Resources.Miss_Mining
        Me.FTR_Mine.Location = New System.Drawing.Point(1370, 951)
        Me.FTR_Mine.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FTR_Mine.Name = "FTR_Mine"
        Me.FTR_Mine.Size = New System.Drawing.Size(44, 40)
        Me.FTR_Mine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FTR_Mine.TabIndex = 1819
        Me.FTR_Mine.TabStop = False
        '
        'FTR_Pass
        '
        Me.FTR_Pass.BackColor = System.Drawing.Color.Black
        Me.FTR_Pass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTR_Pass.Image = My.Resources.Resources.Miss_Passenger
        Me.FTR_Pass.Location = New System.Drawing.Point(1424, 951)
        Me.FTR_Pass.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FTR_Pass.Name = "FTR_Pass"
        Me.FTR_Pass.Size = New System.Drawing.Size(44, 40)
        Me.FTR_Pass.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FTR_Pass.TabIndex = 1818
        Me.FTR_Pass.TabStop = False
        '
        'FTR_Resc
        '
        Me.FTR_Resc.BackColor = System.Drawing.Color.Black
        Me.FTR_Resc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTR_Resc.Image = My.Resources.Resources.Miss_Rescue
        Me.FTR_Resc.Location = New System.Drawing.Point(1478, 951)
        Me.FTR_Resc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FTR_Resc.Name = "FTR_Resc"
        Me.FTR_Resc.Size = New System.Drawing.Size(44, 40)
        Me.FTR_Resc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FTR_Resc.TabIndex = 1817
        Me.FTR_Resc.TabStop = False
        '
        'FTR_Skim
        '
        Me.FTR_Skim.BackColor = System.Drawing.Color.Black
        Me.FTR_Skim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTR_Skim.Image = My.Resources.Resources.Miss_SkimmerHunt
        Me.FTR_Skim.Location = New System.Drawing.Point(1586, 951)
        Me.FTR_Skim.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FTR_Skim.Name = "FTR_Skim"
        Me.FTR_Skim.Size = New System.Drawing.Size(44, 40)
        Me.FTR_Skim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FTR_Skim.TabIndex = 1816
        Me.FTR_Skim.TabStop = False
        '
        'FTR_Ass
        '
        Me.FTR_Ass.BackColor = System.Drawing.Color.Black
        Me.FTR_Ass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTR_Ass.Image = My.Resources.Resources.Miss_Assassination
        Me.FTR_Ass.Location = New System.Drawing.Point(938, 951)
        Me.FTR_Ass.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FTR_Ass.Name = "FTR_Ass"
        Me.FTR_Ass.Size = New System.Drawing.Size(44, 40)
        Me.FTR_Ass.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FTR_Ass.TabIndex = 1815
        Me.FTR_Ass.TabStop = False
        '
        'FTR_Base
        '
        Me.FTR_Base.BackColor = System.Drawing.Color.Black
        Me.FTR_Base.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTR_Base.Image = My.Resources.Resources.Miss_BaseAssault
        Me.FTR_Base.Location = New System.Drawing.Point(992, 951)
        Me.FTR_Base.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FTR_Base.Name = "FTR_Base"
        Me.FTR_Base.Size = New System.Drawing.Size(44, 40)
        Me.FTR_Base.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FTR_Base.TabIndex = 1814
        Me.FTR_Base.TabStop = False
        '
        'FTR_Char
        '
        Me.FTR_Char.BackColor = System.Drawing.Color.Black
        Me.FTR_Char.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTR_Char.Image = My.Resources.Resources.Miss_Charity
        Me.FTR_Char.Location = New System.Drawing.Point(1046, 951)
        Me.FTR_Char.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FTR_Char.Name = "FTR_Char"
        Me.FTR_Char.Size = New System.Drawing.Size(44, 40)
        Me.FTR_Char.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FTR_Char.TabIndex = 1813
        Me.FTR_Char.TabStop = False
        '
        'FTR_Coll
        '
        Me.FTR_Coll.BackColor = System.Drawing.Color.Black
        Me.FTR_Coll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTR_Coll.Image = My.Resources.Resources.Miss_Collect
        Me.FTR_Coll.Location = New System.Drawing.Point(1100, 951)
        Me.FTR_Coll.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FTR_Coll.Name = "FTR_Coll"
        Me.FTR_Coll.Size = New System.Drawing.Size(44, 40)
        Me.FTR_Coll.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FTR_Coll.TabIndex = 1812
        Me.FTR_Coll.TabStop = False
        '
        'FTR_Cour
        '
        Me.FTR_Cour.BackColor = System.Drawing.Color.Black
        Me.FTR_Cour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTR_Cour.Image = My.Resources.Resources.Miss_Courier
        Me.FTR_Cour.Location = New System.Drawing.Point(1154, 951)
        Me.FTR_Cour.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FTR_Cour.Name = "FTR_Cour"
        Me.FTR_Cour.Size = New System.Drawing.Size(44, 40)
        Me.FTR_Cour.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FTR_Cour.TabIndex = 1811
        Me.FTR_Cour.TabStop = False
        '
        'FTR_Deliv
        '
        Me.FTR_Deliv.BackColor = System.Drawing.Color.Black
        Me.FTR_Deliv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTR_Deliv.Image = My.Resources.Resources.Miss_Delivery
        Me.FTR_Deliv.Location = New System.Drawing.Point(1208, 951)
        Me.FTR_Deliv.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FTR_Deliv.Name = "FTR_Deliv"
        Me.FTR_Deliv.Size = New System.Drawing.Size(44, 40)
        Me.FTR_Deliv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FTR_Deliv.TabIndex = 1810
        Me.FTR_Deliv.TabStop = False
        '
        'FTR_Ill
        '
        Me.FTR_Ill.BackColor = System.Drawing.Color.Black
        Me.FTR_Ill.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTR_Ill.Image = My.Resources.Resources.Miss_IllegalActivity
        Me.FTR_Ill.Location = New System.Drawing.Point(1262, 951)
        Me.FTR_Ill.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FTR_Ill.Name = "FTR_Ill"
        Me.FTR_Ill.Size = New System.Drawing.Size(44, 40)
        Me.FTR_Ill.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FTR_Ill.TabIndex = 1809
        Me.FTR_Ill.TabStop = False
        '
        'FTR_Merc
        '
        Me.FTR_Merc.BackColor = System.Drawing.Color.Black
        Me.FTR_Merc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTR_Merc.Image = My.Resources.Resources.Miss_Mercenary
        Me.FTR_Merc.Location = New System.Drawing.Point(1316, 951)
        Me.FTR_Merc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FTR_Merc.Name = "FTR_Merc"
        Me.FTR_Merc.Size = New System.Drawing.Size(44, 40)
        Me.FTR_Merc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FTR_Merc.TabIndex = 1808
        Me.FTR_Merc.TabStop = False
        '
        'BTN_MissionsDetails
        '
        Me.BTN_MissionsDetails.AutoEllipsis = True
        Me.BTN_MissionsDetails.BackColor = System.Drawing.Color.Black
        Me.BTN_MissionsDetails.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_MissionsDetails.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MissionsDetails.ForeColor = System.Drawing.Color.White
        Me.BTN_MissionsDetails.Location = New System.Drawing.Point(670, 366)
        Me.BTN_MissionsDetails.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_MissionsDetails.Name = "BTN_MissionsDetails"
        Me.BTN_MissionsDetails.Size = New System.Drawing.Size(212, 45)
        Me.BTN_MissionsDetails.TabIndex = 1807
        Me.BTN_MissionsDetails.Text = "DETAILS"
        Me.BTN_MissionsDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_MissionsTarget
        '
        Me.BTN_MissionsTarget.AutoEllipsis = True
        Me.BTN_MissionsTarget.BackColor = System.Drawing.Color.Black
        Me.BTN_MissionsTarget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_MissionsTarget.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_MissionsTarget.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MissionsTarget.ForeColor = System.Drawing.Color.White
        Me.BTN_MissionsTarget.Location = New System.Drawing.Point(232, 366)
        Me.BTN_MissionsTarget.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_MissionsTarget.Name = "BTN_MissionsTarget"
        Me.BTN_MissionsTarget.Size = New System.Drawing.Size(210, 44)
        Me.BTN_MissionsTarget.TabIndex = 1806
        Me.BTN_MissionsTarget.Text = "TARGETS"
        Me.BTN_MissionsTarget.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_MissionsClients
        '
        Me.BTN_MissionsClients.AutoEllipsis = True
        Me.BTN_MissionsClients.BackColor = System.Drawing.Color.Black
        Me.BTN_MissionsClients.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_MissionsClients.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_MissionsClients.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MissionsClients.ForeColor = System.Drawing.Color.White
        Me.BTN_MissionsClients.Location = New System.Drawing.Point(14, 366)
        Me.BTN_MissionsClients.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_MissionsClients.Name = "BTN_MissionsClients"
        Me.BTN_MissionsClients.Size = New System.Drawing.Size(210, 44)
        Me.BTN_MissionsClients.TabIndex = 1805
        Me.BTN_MissionsClients.Text = "CLIENTS"
        Me.BTN_MissionsClients.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MissionsSummary
        '
        Me.TXT_MissionsSummary.AutoEllipsis = True
        Me.TXT_MissionsSummary.BackColor = System.Drawing.Color.Black
        Me.TXT_MissionsSummary.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MissionsSummary.ForeColor = System.Drawing.Color.White
        Me.TXT_MissionsSummary.Location = New System.Drawing.Point(938, 148)
        Me.TXT_MissionsSummary.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MissionsSummary.Name = "TXT_MissionsSummary"
        Me.TXT_MissionsSummary.Size = New System.Drawing.Size(885, 45)
        Me.TXT_MissionsSummary.TabIndex = 1804
        Me.TXT_MissionsSummary.Text = "SUMMARY"
        Me.TXT_MissionsSummary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MissionHistory
        '
        Me.TXT_MissionHistory.BackColor = System.Drawing.Color.Black
        Me.TXT_MissionHistory.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MissionHistory.ForeColor = System.Drawing.Color.White
        Me.TXT_MissionHistory.Location = New System.Drawing.Point(938, 502)
        Me.TXT_MissionHistory.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MissionHistory.Name = "TXT_MissionHistory"
        Me.TXT_MissionHistory.Size = New System.Drawing.Size(885, 45)
        Me.TXT_MissionHistory.TabIndex = 1802
        Me.TXT_MissionHistory.Text = "MISSION HISTORY"
        Me.TXT_MissionHistory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label61.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(14, 77)
        Me.Label61.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(870, 3)
        Me.Label61.TabIndex = 1799
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_ActiveMissions
        '
        Me.TXT_ActiveMissions.BackColor = System.Drawing.Color.Black
        Me.TXT_ActiveMissions.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ActiveMissions.ForeColor = System.Drawing.Color.White
        Me.TXT_ActiveMissions.Location = New System.Drawing.Point(14, 37)
        Me.TXT_ActiveMissions.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ActiveMissions.Name = "TXT_ActiveMissions"
        Me.TXT_ActiveMissions.Size = New System.Drawing.Size(870, 45)
        Me.TXT_ActiveMissions.TabIndex = 1800
        Me.TXT_ActiveMissions.Text = "ACTIVE MISSIONS"
        Me.TXT_ActiveMissions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissIcon1
        '
        Me.MissIcon1.BackColor = System.Drawing.Color.Black
        Me.MissIcon1.Location = New System.Drawing.Point(16, 94)
        Me.MissIcon1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MissIcon1.Name = "MissIcon1"
        Me.MissIcon1.Size = New System.Drawing.Size(80, 74)
        Me.MissIcon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissIcon1.TabIndex = 1785
        Me.MissIcon1.TabStop = False
        '
        'SB_ActiveMissions
        '
        Me.SB_ActiveMissions.LargeChange = 1
        Me.SB_ActiveMissions.Location = New System.Drawing.Point(862, 92)
        Me.SB_ActiveMissions.Name = "SB_ActiveMissions"
        Me.SB_ActiveMissions.Size = New System.Drawing.Size(14, 252)
        Me.SB_ActiveMissions.TabIndex = 0
        '
        'MissName1
        '
        Me.MissName1.AutoEllipsis = True
        Me.MissName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissName1.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissName1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissName1.Location = New System.Drawing.Point(100, 94)
        Me.MissName1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissName1.Name = "MissName1"
        Me.MissName1.Size = New System.Drawing.Size(576, 45)
        Me.MissName1.TabIndex = 1785
        Me.MissName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissName1.Visible = False
        '
        'MissLoc1
        '
        Me.MissLoc1.AutoEllipsis = True
        Me.MissLoc1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissLoc1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissLoc1.ForeColor = System.Drawing.Color.White
        Me.MissLoc1.Location = New System.Drawing.Point(100, 134)
        Me.MissLoc1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissLoc1.Name = "MissLoc1"
        Me.MissLoc1.Size = New System.Drawing.Size(576, 31)
        Me.MissLoc1.TabIndex = 1786
        Me.MissLoc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissLoc1.Visible = False
        '
        'Mission_Back1
        '
        Me.Mission_Back1.AutoEllipsis = True
        Me.Mission_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Mission_Back1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mission_Back1.ForeColor = System.Drawing.Color.Black
        Me.Mission_Back1.Location = New System.Drawing.Point(14, 91)
        Me.Mission_Back1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Mission_Back1.Name = "Mission_Back1"
        Me.Mission_Back1.Size = New System.Drawing.Size(844, 80)
        Me.Mission_Back1.TabIndex = 1786
        Me.Mission_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mission_Back1.Visible = False
        '
        'MissionH_Name6
        '
        Me.MissionH_Name6.AutoEllipsis = True
        Me.MissionH_Name6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Name6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Name6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Name6.Location = New System.Drawing.Point(938, 786)
        Me.MissionH_Name6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Name6.Name = "MissionH_Name6"
        Me.MissionH_Name6.Size = New System.Drawing.Size(338, 31)
        Me.MissionH_Name6.TabIndex = 1867
        Me.MissionH_Name6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissionH_Name6.Visible = False
        '
        'MissionH_Name5
        '
        Me.MissionH_Name5.AutoEllipsis = True
        Me.MissionH_Name5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Name5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Name5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Name5.Location = New System.Drawing.Point(938, 748)
        Me.MissionH_Name5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Name5.Name = "MissionH_Name5"
        Me.MissionH_Name5.Size = New System.Drawing.Size(338, 31)
        Me.MissionH_Name5.TabIndex = 1863
        Me.MissionH_Name5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissionH_Name5.Visible = False
        '
        'MissionH_Name4
        '
        Me.MissionH_Name4.AutoEllipsis = True
        Me.MissionH_Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Name4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Name4.Location = New System.Drawing.Point(938, 709)
        Me.MissionH_Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Name4.Name = "MissionH_Name4"
        Me.MissionH_Name4.Size = New System.Drawing.Size(338, 31)
        Me.MissionH_Name4.TabIndex = 1859
        Me.MissionH_Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissionH_Name4.Visible = False
        '
        'MissionH_Name3
        '
        Me.MissionH_Name3.AutoEllipsis = True
        Me.MissionH_Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Name3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Name3.Location = New System.Drawing.Point(938, 671)
        Me.MissionH_Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Name3.Name = "MissionH_Name3"
        Me.MissionH_Name3.Size = New System.Drawing.Size(338, 31)
        Me.MissionH_Name3.TabIndex = 1855
        Me.MissionH_Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissionH_Name3.Visible = False
        '
        'MissionH_Name2
        '
        Me.MissionH_Name2.AutoEllipsis = True
        Me.MissionH_Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Name2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Name2.Location = New System.Drawing.Point(938, 632)
        Me.MissionH_Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Name2.Name = "MissionH_Name2"
        Me.MissionH_Name2.Size = New System.Drawing.Size(338, 31)
        Me.MissionH_Name2.TabIndex = 1851
        Me.MissionH_Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissionH_Name2.Visible = False
        '
        'MissionH_Name1
        '
        Me.MissionH_Name1.AutoEllipsis = True
        Me.MissionH_Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissionH_Name1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissionH_Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissionH_Name1.Location = New System.Drawing.Point(938, 594)
        Me.MissionH_Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissionH_Name1.Name = "MissionH_Name1"
        Me.MissionH_Name1.Size = New System.Drawing.Size(338, 31)
        Me.MissionH_Name1.TabIndex = 1847
        Me.MissionH_Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MissionH_Name1.Visible = False
        '
        'Mission_Back3
        '
        Me.Mission_Back3.AutoEllipsis = True
        Me.Mission_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Mission_Back3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mission_Back3.ForeColor = System.Drawing.Color.Black
        Me.Mission_Back3.Location = New System.Drawing.Point(14, 266)
        Me.Mission_Back3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Mission_Back3.Name = "Mission_Back3"
        Me.Mission_Back3.Size = New System.Drawing.Size(844, 80)
        Me.Mission_Back3.TabIndex = 1829
        Me.Mission_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mission_Back3.Visible = False
        '
        'Mission_Back2
        '
        Me.Mission_Back2.AutoEllipsis = True
        Me.Mission_Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Mission_Back2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mission_Back2.ForeColor = System.Drawing.Color.Black
        Me.Mission_Back2.Location = New System.Drawing.Point(14, 178)
        Me.Mission_Back2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Mission_Back2.Name = "Mission_Back2"
        Me.Mission_Back2.Size = New System.Drawing.Size(844, 80)
        Me.Mission_Back2.TabIndex = 1823
        Me.Mission_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mission_Back2.Visible = False
        '
        'Value_MissionCompleted
        '
        Me.Value_MissionCompleted.AutoEllipsis = True
        Me.Value_MissionCompleted.BackColor = System.Drawing.Color.Black
        Me.Value_MissionCompleted.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_MissionCompleted.ForeColor = System.Drawing.Color.White
        Me.Value_MissionCompleted.Location = New System.Drawing.Point(1380, 205)
        Me.Value_MissionCompleted.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_MissionCompleted.Name = "Value_MissionCompleted"
        Me.Value_MissionCompleted.Size = New System.Drawing.Size(442, 31)
        Me.Value_MissionCompleted.TabIndex = 1839
        Me.Value_MissionCompleted.Text = "000 MISSIONS"
        Me.Value_MissionCompleted.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_Trash
        '
        Me.BTN_Trash.BackColor = System.Drawing.Color.Black
        Me.BTN_Trash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Trash.Image = My.Resources.Resources.Trash
        Me.BTN_Trash.Location = New System.Drawing.Point(1778, 951)
        Me.BTN_Trash.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Trash.Name = "BTN_Trash"
        Me.BTN_Trash.Size = New System.Drawing.Size(44, 40)
        Me.BTN_Trash.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Trash.TabIndex = 2113
        Me.BTN_Trash.TabStop = False
        '
        'FRM_Notes
        '
        Me.FRM_Notes.BackColor = System.Drawing.Color.Black
        Me.FRM_Notes.Controls.Add(Me.TB_Rename)
        Me.FRM_Notes.Controls.Add(Me.Label106)
        Me.FRM_Notes.Controls.Add(Me.BTN_Note5)
        Me.FRM_Notes.Controls.Add(Me.BTN_Note4)
        Me.FRM_Notes.Controls.Add(Me.BTN_Note3)
        Me.FRM_Notes.Controls.Add(Me.BTN_Note2)
        Me.FRM_Notes.Controls.Add(Me.BTN_Note1)
        Me.FRM_Notes.Controls.Add(Me.BTN_NotesSave)
        Me.FRM_Notes.Controls.Add(Me.TB_Notes)
        Me.FRM_Notes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Notes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Notes.Location = New System.Drawing.Point(338, 46)
        Me.FRM_Notes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Notes.Name = "FRM_Notes"
        Me.FRM_Notes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Notes.Size = New System.Drawing.Size(1848, 1003)
        Me.FRM_Notes.TabIndex = 1325
        Me.FRM_Notes.TabStop = False
        Me.FRM_Notes.Text = " NOTES"
        '
        'TB_Rename
        '
        Me.TB_Rename.BackColor = System.Drawing.Color.Black
        Me.TB_Rename.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Rename.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_Rename.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Rename.ForeColor = System.Drawing.Color.White
        Me.TB_Rename.Location = New System.Drawing.Point(904, 23)
        Me.TB_Rename.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TB_Rename.Multiline = True
        Me.TB_Rename.Name = "TB_Rename"
        Me.TB_Rename.Size = New System.Drawing.Size(174, 25)
        Me.TB_Rename.TabIndex = 1814
        Me.TB_Rename.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_Rename.Visible = False
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label106.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label106.Location = New System.Drawing.Point(14, 92)
        Me.Label106.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(1812, 3)
        Me.Label106.TabIndex = 1808
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Note5
        '
        Me.BTN_Note5.AutoEllipsis = True
        Me.BTN_Note5.BackColor = System.Drawing.Color.Black
        Me.BTN_Note5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Note5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Note5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Note5.ForeColor = System.Drawing.Color.White
        Me.BTN_Note5.Location = New System.Drawing.Point(1472, 52)
        Me.BTN_Note5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Note5.Name = "BTN_Note5"
        Me.BTN_Note5.Size = New System.Drawing.Size(354, 44)
        Me.BTN_Note5.TabIndex = 1813
        Me.BTN_Note5.Text = "NOTE BLOCK 5"
        Me.BTN_Note5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Note4
        '
        Me.BTN_Note4.AutoEllipsis = True
        Me.BTN_Note4.BackColor = System.Drawing.Color.Black
        Me.BTN_Note4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Note4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Note4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Note4.ForeColor = System.Drawing.Color.White
        Me.BTN_Note4.Location = New System.Drawing.Point(1107, 52)
        Me.BTN_Note4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Note4.Name = "BTN_Note4"
        Me.BTN_Note4.Size = New System.Drawing.Size(354, 44)
        Me.BTN_Note4.TabIndex = 1812
        Me.BTN_Note4.Text = "NOTE BLOCK 4"
        Me.BTN_Note4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Note3
        '
        Me.BTN_Note3.AutoEllipsis = True
        Me.BTN_Note3.BackColor = System.Drawing.Color.Black
        Me.BTN_Note3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Note3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Note3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Note3.ForeColor = System.Drawing.Color.White
        Me.BTN_Note3.Location = New System.Drawing.Point(742, 52)
        Me.BTN_Note3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Note3.Name = "BTN_Note3"
        Me.BTN_Note3.Size = New System.Drawing.Size(354, 44)
        Me.BTN_Note3.TabIndex = 1811
        Me.BTN_Note3.Text = "NOTE BLOCK 3"
        Me.BTN_Note3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Note2
        '
        Me.BTN_Note2.AutoEllipsis = True
        Me.BTN_Note2.BackColor = System.Drawing.Color.Black
        Me.BTN_Note2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Note2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Note2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Note2.ForeColor = System.Drawing.Color.White
        Me.BTN_Note2.Location = New System.Drawing.Point(378, 52)
        Me.BTN_Note2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Note2.Name = "BTN_Note2"
        Me.BTN_Note2.Size = New System.Drawing.Size(354, 44)
        Me.BTN_Note2.TabIndex = 1810
        Me.BTN_Note2.Text = "NOTE BLOCK 2"
        Me.BTN_Note2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Note1
        '
        Me.BTN_Note1.AutoEllipsis = True
        Me.BTN_Note1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Note1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Note1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Note1.ForeColor = System.Drawing.Color.Black
        Me.BTN_Note1.Location = New System.Drawing.Point(14, 52)
        Me.BTN_Note1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Note1.Name = "BTN_Note1"
        Me.BTN_Note1.Size = New System.Drawing.Size(354, 44)
        Me.BTN_Note1.TabIndex = 1809
        Me.BTN_Note1.Text = "NOTE BLOCK 1"
        Me.BTN_Note1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_NotesSave
        '
        Me.BTN_NotesSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_NotesSave.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_NotesSave.ForeColor = System.Drawing.Color.Black
        Me.BTN_NotesSave.Location = New System.Drawing.Point(14, 952)
        Me.BTN_NotesSave.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_NotesSave.Name = "BTN_NotesSave"
        Me.BTN_NotesSave.Size = New System.Drawing.Size(1814, 31)
        Me.BTN_NotesSave.TabIndex = 1422
        Me.BTN_NotesSave.Text = "SAVE CHANGES"
        Me.BTN_NotesSave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_NotesSave.Visible = False
        '
        'TB_Notes
        '
        Me.TB_Notes.BackColor = System.Drawing.Color.Black
        Me.TB_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Notes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Notes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TB_Notes.Location = New System.Drawing.Point(14, 109)
        Me.TB_Notes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TB_Notes.Multiline = True
        Me.TB_Notes.Name = "TB_Notes"
        Me.TB_Notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_Notes.Size = New System.Drawing.Size(1812, 834)
        Me.TB_Notes.TabIndex = 1421
        Me.TB_Notes.TabStop = False
        '
        'BTN_Bounties
        '
        Me.BTN_Bounties.BackColor = System.Drawing.Color.Black
        Me.BTN_Bounties.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Bounties.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Bounties.ForeColor = System.Drawing.Color.White
        Me.BTN_Bounties.Location = New System.Drawing.Point(18, 662)
        Me.BTN_Bounties.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Bounties.Name = "BTN_Bounties"
        Me.BTN_Bounties.Size = New System.Drawing.Size(299, 85)
        Me.BTN_Bounties.TabIndex = 1326
        Me.BTN_Bounties.Text = "BOUNTIES"
        Me.BTN_Bounties.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Hangar
        '
        Me.FRM_Hangar.BackColor = System.Drawing.Color.Black
        Me.FRM_Hangar.Controls.Add(Me.BTN_SetDestination)
        Me.FRM_Hangar.Controls.Add(Me.Label133)
        Me.FRM_Hangar.Controls.Add(Me.TXT_Favorite)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Playtime5)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Playtime5)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_ID5)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_ShipID5)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Station5)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_StarSystem5)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Distance5)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Value5)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Mileage5)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Size5)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Station5)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_StarSystem5)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Distance5)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_SType5)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Value5)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Mileage5)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_ShipSize5)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_ShipName5)
        Me.FRM_Hangar.Controls.Add(Me.HG_ShipPic5)
        Me.FRM_Hangar.Controls.Add(Me.HG_Back5)
        Me.FRM_Hangar.Controls.Add(Me.Label131)
        Me.FRM_Hangar.Controls.Add(Me.Label132)
        Me.FRM_Hangar.Controls.Add(Me.Label129)
        Me.FRM_Hangar.Controls.Add(Me.Label130)
        Me.FRM_Hangar.Controls.Add(Me.Label127)
        Me.FRM_Hangar.Controls.Add(Me.Label128)
        Me.FRM_Hangar.Controls.Add(Me.Label126)
        Me.FRM_Hangar.Controls.Add(Me.Label124)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Playtime4)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Playtime4)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_ID4)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_ShipID4)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Playtime3)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Playtime3)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_ID3)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_ShipID3)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Playtime2)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Playtime2)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_ID2)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_ShipID2)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Playtime1)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Playtime1)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_ID1)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_ShipID1)
        Me.FRM_Hangar.Controls.Add(Me.SRT_PlayTime)
        Me.FRM_Hangar.Controls.Add(Me.SRT_Mileage)
        Me.FRM_Hangar.Controls.Add(Me.BTN_ImageData)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Station4)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_StarSystem4)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Distance4)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Value4)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Mileage4)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Size4)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Station4)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_StarSystem4)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Distance4)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_SType4)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Value4)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Mileage4)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_ShipSize4)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_ShipName4)
        Me.FRM_Hangar.Controls.Add(Me.HG_ShipPic4)
        Me.FRM_Hangar.Controls.Add(Me.HG_Back4)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Station3)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_StarSystem3)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Distance3)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Value3)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Mileage3)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Size3)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Station3)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_StarSystem3)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Distance3)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_SType3)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Value3)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Mileage3)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_ShipSize3)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_ShipName3)
        Me.FRM_Hangar.Controls.Add(Me.HG_ShipPic3)
        Me.FRM_Hangar.Controls.Add(Me.HG_Back3)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Station2)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_StarSystem2)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Distance2)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Value2)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Mileage2)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Size2)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Station2)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_StarSystem2)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Distance2)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_SType2)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Value2)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Mileage2)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_ShipSize2)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_ShipName2)
        Me.FRM_Hangar.Controls.Add(Me.HG_ShipPic2)
        Me.FRM_Hangar.Controls.Add(Me.HG_Back2)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Station1)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_StarSystem1)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Distance1)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Value1)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Mileage1)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_Size1)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Station1)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_StarSystem1)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Distance1)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_SType1)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Value1)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_Mileage1)
        Me.FRM_Hangar.Controls.Add(Me.HG_TXT_ShipSize1)
        Me.FRM_Hangar.Controls.Add(Me.HG_Value_ShipName1)
        Me.FRM_Hangar.Controls.Add(Me.SB_Hangar)
        Me.FRM_Hangar.Controls.Add(Me.HG_ShipPic1)
        Me.FRM_Hangar.Controls.Add(Me.SRT_Distance)
        Me.FRM_Hangar.Controls.Add(Me.SRT_Value)
        Me.FRM_Hangar.Controls.Add(Me.Label118)
        Me.FRM_Hangar.Controls.Add(Me.SRT_Size)
        Me.FRM_Hangar.Controls.Add(Me.SRT_Type)
        Me.FRM_Hangar.Controls.Add(Me.SRT_Name)
        Me.FRM_Hangar.Controls.Add(Me.Value_Ships_M)
        Me.FRM_Hangar.Controls.Add(Me.Value_Ships_L)
        Me.FRM_Hangar.Controls.Add(Me.Value_NoShips)
        Me.FRM_Hangar.Controls.Add(Me.Value_Ships_S)
        Me.FRM_Hangar.Controls.Add(Me.TXT_Ships_L)
        Me.FRM_Hangar.Controls.Add(Me.TXT_Ships_M)
        Me.FRM_Hangar.Controls.Add(Me.TXT_Ships_S)
        Me.FRM_Hangar.Controls.Add(Me.TXT_NoShips)
        Me.FRM_Hangar.Controls.Add(Me.Value_ShpType)
        Me.FRM_Hangar.Controls.Add(Me.Value_PlayTime)
        Me.FRM_Hangar.Controls.Add(Me.Value_TValue)
        Me.FRM_Hangar.Controls.Add(Me.TXT_PlayTime)
        Me.FRM_Hangar.Controls.Add(Me.TXT_ShipType)
        Me.FRM_Hangar.Controls.Add(Me.TXT_FavShip)
        Me.FRM_Hangar.Controls.Add(Me.Label11)
        Me.FRM_Hangar.Controls.Add(Me.TXT_Summary)
        Me.FRM_Hangar.Controls.Add(Me.Value_FavShip)
        Me.FRM_Hangar.Controls.Add(Me.TXT_TValue)
        Me.FRM_Hangar.Controls.Add(Me.HG_Back1)
        Me.FRM_Hangar.Controls.Add(Me.ListBack)
        Me.FRM_Hangar.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Hangar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Hangar.Location = New System.Drawing.Point(338, 46)
        Me.FRM_Hangar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Hangar.Name = "FRM_Hangar"
        Me.FRM_Hangar.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Hangar.Size = New System.Drawing.Size(1848, 1003)
        Me.FRM_Hangar.TabIndex = 1328
        Me.FRM_Hangar.TabStop = False
        Me.FRM_Hangar.Text = "HANGAR DATA"
        '
        'BTN_SetDestination
        '
        Me.BTN_SetDestination.BackColor = System.Drawing.Color.Black
        Me.BTN_SetDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SetDestination.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_SetDestination.Image = CType(resources.GetObject("BTN_SetDestination.Image"), System.Drawing.Image)
        Me.BTN_SetDestination.Location = New System.Drawing.Point(244, 118)
        Me.BTN_SetDestination.Name = "BTN_SetDestination"
        Me.BTN_SetDestination.Size = New System.Drawing.Size(30, 30)
        Me.BTN_SetDestination.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_SetDestination.TabIndex = 2254
        Me.BTN_SetDestination.TabStop = False
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label133.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.Location = New System.Drawing.Point(1114, 411)
        Me.Label133.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(720, 3)
        Me.Label133.TabIndex = 2253
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Favorite
        '
        Me.TXT_Favorite.BackColor = System.Drawing.Color.Black
        Me.TXT_Favorite.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Favorite.ForeColor = System.Drawing.Color.White
        Me.TXT_Favorite.Location = New System.Drawing.Point(1114, 371)
        Me.TXT_Favorite.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Favorite.Name = "TXT_Favorite"
        Me.TXT_Favorite.Size = New System.Drawing.Size(720, 45)
        Me.TXT_Favorite.TabIndex = 2252
        Me.TXT_Favorite.Text = "FAVORITE"
        Me.TXT_Favorite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HG_Value_Playtime5
        '
        Me.HG_Value_Playtime5.AutoEllipsis = True
        Me.HG_Value_Playtime5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_Value_Playtime5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_Value_Playtime5.ForeColor = System.Drawing.Color.White
        Me.HG_Value_Playtime5.Location = New System.Drawing.Point(831, 832)
        Me.HG_Value_Playtime5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_Value_Playtime5.Name = "HG_Value_Playtime5"
        Me.HG_Value_Playtime5.Size = New System.Drawing.Size(222, 25)
        Me.HG_Value_Playtime5.TabIndex = 2251
        Me.HG_Value_Playtime5.Text = "PLAY TIME"
        Me.HG_Value_Playtime5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HG_TXT_Playtime5
        '
        Me.HG_TXT_Playtime5.AutoEllipsis = True
        Me.HG_TXT_Playtime5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.HG_TXT_Playtime5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HG_TXT_Playtime5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HG_TXT_Playtime5.Location = New System.Drawing.Point(663, 832)
        Me.HG_TXT_Playtime5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HG_TXT_Playtime5.Name = "HG_TXT_Playtime5"
        Me.HG_TXT_Playtime5.Size = New System.Drawing.Size(159, 25)
    End Sub

End Class
