Partial Class Panel_Options
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.BTN_PadPlus.Name = "BTN_PadPlus"
        Me.BTN_PadPlus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_PadPlus.TabIndex = 1327
        Me.BTN_PadPlus.Text = "u"
        Me.BTN_PadPlus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ADPad
        '
        Me.Value_ADPad.BackColor = System.Drawing.Color.Black
        Me.Value_ADPad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ADPad.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ADPad.ForeColor = System.Drawing.Color.White
        Me.Value_ADPad.Location = New System.Drawing.Point(538, 56)
        Me.Value_ADPad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ADPad.Name = "Value_ADPad"
        Me.Value_ADPad.Size = New System.Drawing.Size(141, 23)
        Me.Value_ADPad.TabIndex = 1326
        Me.Value_ADPad.Text = "LARGE"
        Me.Value_ADPad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_EventReporter
        '
        Me.FRM_EventReporter.BackColor = System.Drawing.Color.Black
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Shop)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Shop)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Scan)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Scan)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Progress)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Progress)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Missions)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Mission)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Died)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Died)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Status)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Status)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Warnings)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Warnings)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Damage)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Damage)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Crew)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Crew)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Cargo)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Cargo)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Rewards)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Rewards)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Sell)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Sell)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Buy)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Buy)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Restock)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Restock)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Bounty)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Bounty)
        Me.FRM_EventReporter.Controls.Add(Me.Label5)
        Me.FRM_EventReporter.Controls.Add(Me.Label3)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ER_Message_Error)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ER_Message_Error)
        Me.FRM_EventReporter.Controls.Add(Me.BTN_ERDelayMinus)
        Me.FRM_EventReporter.Controls.Add(Me.BTN_ERDelayPlus)
        Me.FRM_EventReporter.Controls.Add(Me.Value_ERDelay)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ERDelay)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ERDelay)
        Me.FRM_EventReporter.Controls.Add(Me.Label_ERActivate)
        Me.FRM_EventReporter.Controls.Add(Me.OPT_ERActivate)
        Me.FRM_EventReporter.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_EventReporter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_EventReporter.Location = New System.Drawing.Point(225, 30)
        Me.FRM_EventReporter.Name = "FRM_EventReporter"
        Me.FRM_EventReporter.Size = New System.Drawing.Size(733, 484)
        Me.FRM_EventReporter.TabIndex = 1354
        Me.FRM_EventReporter.TabStop = False
        Me.FRM_EventReporter.Text = " EVENT REPORTER "
        '
        'Label_ER_Message_Shop
        '
        Me.Label_ER_Message_Shop.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Shop.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Shop.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Shop.Location = New System.Drawing.Point(38, 447)
        Me.Label_ER_Message_Shop.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Shop.Name = "Label_ER_Message_Shop"
        Me.Label_ER_Message_Shop.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Shop.TabIndex = 1369
        Me.Label_ER_Message_Shop.Text = "SHOPPING ALERT"
        Me.Label_ER_Message_Shop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Shop
        '
        Me.OPT_ER_Message_Shop.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Shop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Shop.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Shop.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Shop.Location = New System.Drawing.Point(16, 450)
        Me.OPT_ER_Message_Shop.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Shop.Name = "OPT_ER_Message_Shop"
        Me.OPT_ER_Message_Shop.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Shop.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Shop.TabIndex = 1370
        Me.OPT_ER_Message_Shop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Scan
        '
        Me.Label_ER_Message_Scan.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Scan.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Scan.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Scan.Location = New System.Drawing.Point(38, 397)
        Me.Label_ER_Message_Scan.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Scan.Name = "Label_ER_Message_Scan"
        Me.Label_ER_Message_Scan.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Scan.TabIndex = 1367
        Me.Label_ER_Message_Scan.Text = "SCAN"
        Me.Label_ER_Message_Scan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Scan
        '
        Me.OPT_ER_Message_Scan.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Scan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Scan.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Scan.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Scan.Location = New System.Drawing.Point(16, 400)
        Me.OPT_ER_Message_Scan.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Scan.Name = "OPT_ER_Message_Scan"
        Me.OPT_ER_Message_Scan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Scan.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Scan.TabIndex = 1368
        Me.OPT_ER_Message_Scan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Progress
        '
        Me.Label_ER_Message_Progress.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Progress.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Progress.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Progress.Location = New System.Drawing.Point(38, 322)
        Me.Label_ER_Message_Progress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Progress.Name = "Label_ER_Message_Progress"
        Me.Label_ER_Message_Progress.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Progress.TabIndex = 1365
        Me.Label_ER_Message_Progress.Text = "PROGRESS"
        Me.Label_ER_Message_Progress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Progress
        '
        Me.OPT_ER_Message_Progress.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Progress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Progress.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Progress.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Progress.Location = New System.Drawing.Point(16, 325)
        Me.OPT_ER_Message_Progress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Progress.Name = "OPT_ER_Message_Progress"
        Me.OPT_ER_Message_Progress.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Progress.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Progress.TabIndex = 1366
        Me.OPT_ER_Message_Progress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Missions
        '
        Me.Label_ER_Message_Missions.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Missions.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Missions.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Missions.Location = New System.Drawing.Point(38, 297)
        Me.Label_ER_Message_Missions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Missions.Name = "Label_ER_Message_Missions"
        Me.Label_ER_Message_Missions.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Missions.TabIndex = 1363
        Me.Label_ER_Message_Missions.Text = "MISSION"
        Me.Label_ER_Message_Missions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Mission
        '
        Me.OPT_ER_Message_Mission.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Mission.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Mission.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Mission.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Mission.Location = New System.Drawing.Point(16, 300)
        Me.OPT_ER_Message_Mission.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Mission.Name = "OPT_ER_Message_Mission"
        Me.OPT_ER_Message_Mission.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Mission.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Mission.TabIndex = 1364
        Me.OPT_ER_Message_Mission.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Died
        '
        Me.Label_ER_Message_Died.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Died.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Died.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Died.Location = New System.Drawing.Point(38, 247)
        Me.Label_ER_Message_Died.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Died.Name = "Label_ER_Message_Died"
        Me.Label_ER_Message_Died.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Died.TabIndex = 1361
        Me.Label_ER_Message_Died.Text = "DIED"
        Me.Label_ER_Message_Died.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Died
        '
        Me.OPT_ER_Message_Died.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Died.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Died.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Died.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Died.Location = New System.Drawing.Point(16, 250)
        Me.OPT_ER_Message_Died.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Died.Name = "OPT_ER_Message_Died"
        Me.OPT_ER_Message_Died.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Died.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Died.TabIndex = 1362
        Me.OPT_ER_Message_Died.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Status
        '
        Me.Label_ER_Message_Status.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Status.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Status.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Status.Location = New System.Drawing.Point(263, 122)
        Me.Label_ER_Message_Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Status.Name = "Label_ER_Message_Status"
        Me.Label_ER_Message_Status.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Status.TabIndex = 1359
        Me.Label_ER_Message_Status.Text = "STATUS"
        Me.Label_ER_Message_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Status
        '
        Me.OPT_ER_Message_Status.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Status.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Status.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Status.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Status.Location = New System.Drawing.Point(241, 125)
        Me.OPT_ER_Message_Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Status.Name = "OPT_ER_Message_Status"
        Me.OPT_ER_Message_Status.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Status.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Status.TabIndex = 1360
        Me.OPT_ER_Message_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Warnings
        '
        Me.Label_ER_Message_Warnings.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Warnings.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Warnings.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Warnings.Location = New System.Drawing.Point(263, 147)
        Me.Label_ER_Message_Warnings.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Warnings.Name = "Label_ER_Message_Warnings"
        Me.Label_ER_Message_Warnings.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Warnings.TabIndex = 1357
        Me.Label_ER_Message_Warnings.Text = "WARNING"
        Me.Label_ER_Message_Warnings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Warnings
        '
        Me.OPT_ER_Message_Warnings.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Warnings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Warnings.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Warnings.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Warnings.Location = New System.Drawing.Point(241, 150)
        Me.OPT_ER_Message_Warnings.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Warnings.Name = "OPT_ER_Message_Warnings"
        Me.OPT_ER_Message_Warnings.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Warnings.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Warnings.TabIndex = 1358
        Me.OPT_ER_Message_Warnings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Damage
        '
        Me.Label_ER_Message_Damage.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Damage.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Damage.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Damage.Location = New System.Drawing.Point(38, 222)
        Me.Label_ER_Message_Damage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Damage.Name = "Label_ER_Message_Damage"
        Me.Label_ER_Message_Damage.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Damage.TabIndex = 1355
        Me.Label_ER_Message_Damage.Text = "DAMAGE"
        Me.Label_ER_Message_Damage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Damage
        '
        Me.OPT_ER_Message_Damage.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Damage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Damage.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Damage.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Damage.Location = New System.Drawing.Point(16, 225)
        Me.OPT_ER_Message_Damage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Damage.Name = "OPT_ER_Message_Damage"
        Me.OPT_ER_Message_Damage.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Damage.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Damage.TabIndex = 1356
        Me.OPT_ER_Message_Damage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Crew
        '
        Me.Label_ER_Message_Crew.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Crew.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Crew.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Crew.Location = New System.Drawing.Point(38, 197)
        Me.Label_ER_Message_Crew.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Crew.Name = "Label_ER_Message_Crew"
        Me.Label_ER_Message_Crew.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Crew.TabIndex = 1353
        Me.Label_ER_Message_Crew.Text = "CREW"
        Me.Label_ER_Message_Crew.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Crew
        '
        Me.OPT_ER_Message_Crew.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Crew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Crew.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Crew.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Crew.Location = New System.Drawing.Point(16, 200)
        Me.OPT_ER_Message_Crew.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Crew.Name = "OPT_ER_Message_Crew"
        Me.OPT_ER_Message_Crew.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Crew.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Crew.TabIndex = 1354
        Me.OPT_ER_Message_Crew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Cargo
        '
        Me.Label_ER_Message_Cargo.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Cargo.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Cargo.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Cargo.Location = New System.Drawing.Point(38, 172)
        Me.Label_ER_Message_Cargo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Cargo.Name = "Label_ER_Message_Cargo"
        Me.Label_ER_Message_Cargo.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Cargo.TabIndex = 1351
        Me.Label_ER_Message_Cargo.Text = "CARGO"
        Me.Label_ER_Message_Cargo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Cargo
        '
        Me.OPT_ER_Message_Cargo.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Cargo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Cargo.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Cargo.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Cargo.Location = New System.Drawing.Point(16, 175)
        Me.OPT_ER_Message_Cargo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Cargo.Name = "OPT_ER_Message_Cargo"
        Me.OPT_ER_Message_Cargo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Cargo.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Cargo.TabIndex = 1352
        Me.OPT_ER_Message_Cargo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Rewards
        '
        Me.Label_ER_Message_Rewards.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Rewards.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Rewards.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Rewards.Location = New System.Drawing.Point(38, 372)
        Me.Label_ER_Message_Rewards.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Rewards.Name = "Label_ER_Message_Rewards"
        Me.Label_ER_Message_Rewards.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Rewards.TabIndex = 1349
        Me.Label_ER_Message_Rewards.Text = "REWARD"
        Me.Label_ER_Message_Rewards.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Rewards
        '
        Me.OPT_ER_Message_Rewards.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Rewards.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Rewards.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Rewards.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Rewards.Location = New System.Drawing.Point(16, 375)
        Me.OPT_ER_Message_Rewards.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Rewards.Name = "OPT_ER_Message_Rewards"
        Me.OPT_ER_Message_Rewards.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Rewards.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Rewards.TabIndex = 1350
        Me.OPT_ER_Message_Rewards.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Sell
        '
        Me.Label_ER_Message_Sell.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Sell.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Sell.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Sell.Location = New System.Drawing.Point(38, 422)
        Me.Label_ER_Message_Sell.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Sell.Name = "Label_ER_Message_Sell"
        Me.Label_ER_Message_Sell.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Sell.TabIndex = 1347
        Me.Label_ER_Message_Sell.Text = "SELL"
        Me.Label_ER_Message_Sell.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Sell
        '
        Me.OPT_ER_Message_Sell.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Sell.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Sell.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Sell.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Sell.Location = New System.Drawing.Point(16, 425)
        Me.OPT_ER_Message_Sell.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Sell.Name = "OPT_ER_Message_Sell"
        Me.OPT_ER_Message_Sell.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Sell.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Sell.TabIndex = 1348
        Me.OPT_ER_Message_Sell.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Buy
        '
        Me.Label_ER_Message_Buy.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Buy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Buy.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Buy.Location = New System.Drawing.Point(38, 147)
        Me.Label_ER_Message_Buy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Buy.Name = "Label_ER_Message_Buy"
        Me.Label_ER_Message_Buy.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Buy.TabIndex = 1345
        Me.Label_ER_Message_Buy.Text = "BUY"
        Me.Label_ER_Message_Buy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Buy
        '
        Me.OPT_ER_Message_Buy.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Buy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Buy.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Buy.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Buy.Location = New System.Drawing.Point(16, 150)
        Me.OPT_ER_Message_Buy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Buy.Name = "OPT_ER_Message_Buy"
        Me.OPT_ER_Message_Buy.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Buy.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Buy.TabIndex = 1346
        Me.OPT_ER_Message_Buy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Restock
        '
        Me.Label_ER_Message_Restock.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Restock.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Restock.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Restock.Location = New System.Drawing.Point(38, 347)
        Me.Label_ER_Message_Restock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Restock.Name = "Label_ER_Message_Restock"
        Me.Label_ER_Message_Restock.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Restock.TabIndex = 1343
        Me.Label_ER_Message_Restock.Text = "RESTOCK"
        Me.Label_ER_Message_Restock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Restock
        '
        Me.OPT_ER_Message_Restock.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Restock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Restock.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Restock.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Restock.Location = New System.Drawing.Point(16, 350)
        Me.OPT_ER_Message_Restock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Restock.Name = "OPT_ER_Message_Restock"
        Me.OPT_ER_Message_Restock.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Restock.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Restock.TabIndex = 1344
        Me.OPT_ER_Message_Restock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Bounty
        '
        Me.Label_ER_Message_Bounty.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Bounty.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Bounty.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Bounty.Location = New System.Drawing.Point(38, 122)
        Me.Label_ER_Message_Bounty.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Bounty.Name = "Label_ER_Message_Bounty"
        Me.Label_ER_Message_Bounty.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Bounty.TabIndex = 1341
        Me.Label_ER_Message_Bounty.Text = "BOUNTY"
        Me.Label_ER_Message_Bounty.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Bounty
        '
        Me.OPT_ER_Message_Bounty.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Bounty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Bounty.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Bounty.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Bounty.Location = New System.Drawing.Point(16, 125)
        Me.OPT_ER_Message_Bounty.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Bounty.Name = "OPT_ER_Message_Bounty"
        Me.OPT_ER_Message_Bounty.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Bounty.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Bounty.TabIndex = 1342
        Me.OPT_ER_Message_Bounty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(14, 88)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(408, 23)
        Me.Label5.TabIndex = 1340
        Me.Label5.Text = "MESSAGES"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(15, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(706, 2)
        Me.Label3.TabIndex = 1339
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ER_Message_Error
        '
        Me.Label_ER_Message_Error.BackColor = System.Drawing.Color.Black
        Me.Label_ER_Message_Error.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ER_Message_Error.ForeColor = System.Drawing.Color.White
        Me.Label_ER_Message_Error.Location = New System.Drawing.Point(38, 272)
        Me.Label_ER_Message_Error.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ER_Message_Error.Name = "Label_ER_Message_Error"
        Me.Label_ER_Message_Error.Size = New System.Drawing.Size(175, 20)
        Me.Label_ER_Message_Error.TabIndex = 1329
        Me.Label_ER_Message_Error.Text = "ERROR"
        Me.Label_ER_Message_Error.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ER_Message_Error
        '
        Me.OPT_ER_Message_Error.BackColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Error.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ER_Message_Error.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ER_Message_Error.ForeColor = System.Drawing.Color.Black
        Me.OPT_ER_Message_Error.Location = New System.Drawing.Point(16, 275)
        Me.OPT_ER_Message_Error.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ER_Message_Error.Name = "OPT_ER_Message_Error"
        Me.OPT_ER_Message_Error.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ER_Message_Error.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ER_Message_Error.TabIndex = 1330
        Me.OPT_ER_Message_Error.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ERDelayMinus
        '
        Me.BTN_ERDelayMinus.BackColor = System.Drawing.Color.Black
        Me.BTN_ERDelayMinus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_ERDelayMinus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ERDelayMinus.Location = New System.Drawing.Point(497, 54)
        Me.BTN_ERDelayMinus.Name = "BTN_ERDelayMinus"
        Me.BTN_ERDelayMinus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_ERDelayMinus.TabIndex = 1328
        Me.BTN_ERDelayMinus.Text = "t"
        Me.BTN_ERDelayMinus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_ERDelayPlus
        '
        Me.BTN_ERDelayPlus.BackColor = System.Drawing.Color.Black
        Me.BTN_ERDelayPlus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_ERDelayPlus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ERDelayPlus.Location = New System.Drawing.Point(686, 54)
        Me.BTN_ERDelayPlus.Name = "BTN_ERDelayPlus"
        Me.BTN_ERDelayPlus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_ERDelayPlus.TabIndex = 1327
        Me.BTN_ERDelayPlus.Text = "u"
        Me.BTN_ERDelayPlus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ERDelay
        '
        Me.Value_ERDelay.BackColor = System.Drawing.Color.Black
        Me.Value_ERDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ERDelay.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ERDelay.ForeColor = System.Drawing.Color.White
        Me.Value_ERDelay.Location = New System.Drawing.Point(538, 56)
        Me.Value_ERDelay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ERDelay.Name = "Value_ERDelay"
        Me.Value_ERDelay.Size = New System.Drawing.Size(141, 23)
        Me.Value_ERDelay.TabIndex = 1326
        Me.Value_ERDelay.Text = "10 SECONDS"
        Me.Value_ERDelay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ERDelay
        '
        Me.Label_ERDelay.BackColor = System.Drawing.Color.Black
        Me.Label_ERDelay.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ERDelay.ForeColor = System.Drawing.Color.White
        Me.Label_ERDelay.Location = New System.Drawing.Point(78, 56)
        Me.Label_ERDelay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ERDelay.Name = "Label_ERDelay"
        Me.Label_ERDelay.Size = New System.Drawing.Size(408, 23)
        Me.Label_ERDelay.TabIndex = 465
        Me.Label_ERDelay.Text = "DELAY UNTIL MESSAGE REMOVAL"
        Me.Label_ERDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ERDelay
        '
        Me.OPT_ERDelay.BackColor = System.Drawing.Color.Black
        Me.OPT_ERDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ERDelay.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ERDelay.ForeColor = System.Drawing.Color.Black
        Me.OPT_ERDelay.Location = New System.Drawing.Point(56, 60)
        Me.OPT_ERDelay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ERDelay.Name = "OPT_ERDelay"
        Me.OPT_ERDelay.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ERDelay.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ERDelay.TabIndex = 466
        Me.OPT_ERDelay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ERActivate
        '
        Me.Label_ERActivate.BackColor = System.Drawing.Color.Black
        Me.Label_ERActivate.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ERActivate.ForeColor = System.Drawing.Color.White
        Me.Label_ERActivate.Location = New System.Drawing.Point(39, 26)
        Me.Label_ERActivate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ERActivate.Name = "Label_ERActivate"
        Me.Label_ERActivate.Size = New System.Drawing.Size(681, 23)
        Me.Label_ERActivate.TabIndex = 460
        Me.Label_ERActivate.Text = "ACTIVATE"
        Me.Label_ERActivate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ERActivate
        '
        Me.OPT_ERActivate.BackColor = System.Drawing.Color.Black
        Me.OPT_ERActivate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ERActivate.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ERActivate.ForeColor = System.Drawing.Color.Black
        Me.OPT_ERActivate.Location = New System.Drawing.Point(17, 30)
        Me.OPT_ERActivate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ERActivate.Name = "OPT_ERActivate"
        Me.OPT_ERActivate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ERActivate.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ERActivate.TabIndex = 461
        Me.OPT_ERActivate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_VELRELINVersion
        '
        Me.Label_VELRELINVersion.BackColor = System.Drawing.Color.Black
        Me.Label_VELRELINVersion.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_VELRELINVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_VELRELINVersion.Location = New System.Drawing.Point(9, 510)
        Me.Label_VELRELINVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_VELRELINVersion.Name = "Label_VELRELINVersion"
        Me.Label_VELRELINVersion.Size = New System.Drawing.Size(209, 16)
        Me.Label_VELRELINVersion.TabIndex = 1355
        Me.Label_VELRELINVersion.Text = "VERSION NR."
        Me.Label_VELRELINVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Keybinds
        '
        Me.FRM_Keybinds.BackColor = System.Drawing.Color.Black
        Me.FRM_Keybinds.Controls.Add(Me.LB_KeySelect)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr17)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr16)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr15)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr14)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr12)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr2)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr11)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr10)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr9)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr8)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr7)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr13)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr6)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr5)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr4)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr3)
        Me.FRM_Keybinds.Controls.Add(Me.KeyStr1)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct17)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct16)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct15)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct14)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct12)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct2)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct11)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct10)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct9)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct8)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct7)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct13)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct6)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct5)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct4)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct3)
        Me.FRM_Keybinds.Controls.Add(Me.KeyAct1)
        Me.FRM_Keybinds.Controls.Add(Me.CAT_Trade)
        Me.FRM_Keybinds.Controls.Add(Me.CAT_Personal)
        Me.FRM_Keybinds.Controls.Add(Me.CAT_Navigation)
        Me.FRM_Keybinds.Controls.Add(Me.CAT_Databases)
        Me.FRM_Keybinds.Controls.Add(Me.CAT_Camera)
        Me.FRM_Keybinds.Controls.Add(Me.TXT_Keys)
        Me.FRM_Keybinds.Controls.Add(Me.Label124)
        Me.FRM_Keybinds.Controls.Add(Me.TXT_Action)
        Me.FRM_Keybinds.Controls.Add(Me.TXT_Category)
        Me.FRM_Keybinds.Controls.Add(Me.CAT_Interface)
        Me.FRM_Keybinds.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Keybinds.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Keybinds.Location = New System.Drawing.Point(225, 30)
        Me.FRM_Keybinds.Name = "FRM_Keybinds"
        Me.FRM_Keybinds.Size = New System.Drawing.Size(733, 484)
        Me.FRM_Keybinds.TabIndex = 1355
        Me.FRM_Keybinds.TabStop = False
        Me.FRM_Keybinds.Text = " KEYBINDS "
        '
        'LB_KeySelect
        '
        Me.LB_KeySelect.BackColor = System.Drawing.Color.Black
        Me.LB_KeySelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_KeySelect.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_KeySelect.ForeColor = System.Drawing.Color.White
        Me.LB_KeySelect.FormattingEnabled = True
        Me.LB_KeySelect.ItemHeight = 26
        Me.LB_KeySelect.Location = New System.Drawing.Point(8, 291)
        Me.LB_KeySelect.Name = "LB_KeySelect"
        Me.LB_KeySelect.Size = New System.Drawing.Size(190, 2)
        Me.LB_KeySelect.TabIndex = 1650
        '
        'KeyStr17
        '
        Me.KeyStr17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr17.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr17.Location = New System.Drawing.Point(538, 454)
        Me.KeyStr17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr17.Name = "KeyStr17"
        Me.KeyStr17.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr17.TabIndex = 1627
        Me.KeyStr17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr16
        '
        Me.KeyStr16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr16.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr16.Location = New System.Drawing.Point(538, 429)
        Me.KeyStr16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr16.Name = "KeyStr16"
        Me.KeyStr16.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr16.TabIndex = 1626
        Me.KeyStr16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr15
        '
        Me.KeyStr15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr15.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr15.Location = New System.Drawing.Point(538, 404)
        Me.KeyStr15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr15.Name = "KeyStr15"
        Me.KeyStr15.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr15.TabIndex = 1625
        Me.KeyStr15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr14
        '
        Me.KeyStr14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr14.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr14.Location = New System.Drawing.Point(538, 379)
        Me.KeyStr14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr14.Name = "KeyStr14"
        Me.KeyStr14.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr14.TabIndex = 1624
        Me.KeyStr14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr12
        '
        Me.KeyStr12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr12.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr12.Location = New System.Drawing.Point(538, 329)
        Me.KeyStr12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr12.Name = "KeyStr12"
        Me.KeyStr12.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr12.TabIndex = 1623
        Me.KeyStr12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr2
        '
        Me.KeyStr2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr2.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr2.Location = New System.Drawing.Point(538, 79)
        Me.KeyStr2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr2.Name = "KeyStr2"
        Me.KeyStr2.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr2.TabIndex = 1622
        Me.KeyStr2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr11
        '
        Me.KeyStr11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr11.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr11.Location = New System.Drawing.Point(538, 304)
        Me.KeyStr11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr11.Name = "KeyStr11"
        Me.KeyStr11.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr11.TabIndex = 1621
        Me.KeyStr11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr10
        '
        Me.KeyStr10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr10.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr10.Location = New System.Drawing.Point(538, 279)
        Me.KeyStr10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr10.Name = "KeyStr10"
        Me.KeyStr10.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr10.TabIndex = 1620
        Me.KeyStr10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr9
        '
        Me.KeyStr9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr9.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr9.Location = New System.Drawing.Point(538, 254)
        Me.KeyStr9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr9.Name = "KeyStr9"
        Me.KeyStr9.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr9.TabIndex = 1619
        Me.KeyStr9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr8
        '
        Me.KeyStr8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr8.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr8.Location = New System.Drawing.Point(538, 229)
        Me.KeyStr8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr8.Name = "KeyStr8"
        Me.KeyStr8.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr8.TabIndex = 1618
        Me.KeyStr8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr7
        '
        Me.KeyStr7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr7.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr7.Location = New System.Drawing.Point(538, 204)
        Me.KeyStr7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr7.Name = "KeyStr7"
        Me.KeyStr7.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr7.TabIndex = 1617
        Me.KeyStr7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr13
        '
        Me.KeyStr13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr13.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr13.Location = New System.Drawing.Point(538, 354)
        Me.KeyStr13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr13.Name = "KeyStr13"
        Me.KeyStr13.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr13.TabIndex = 1616
        Me.KeyStr13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr6
        '
        Me.KeyStr6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr6.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr6.Location = New System.Drawing.Point(538, 179)
        Me.KeyStr6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr6.Name = "KeyStr6"
        Me.KeyStr6.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr6.TabIndex = 1615
        Me.KeyStr6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr5
        '
        Me.KeyStr5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr5.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr5.Location = New System.Drawing.Point(538, 154)
        Me.KeyStr5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr5.Name = "KeyStr5"
        Me.KeyStr5.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr5.TabIndex = 1614
        Me.KeyStr5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr4
        '
        Me.KeyStr4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr4.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr4.Location = New System.Drawing.Point(538, 129)
        Me.KeyStr4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr4.Name = "KeyStr4"
        Me.KeyStr4.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr4.TabIndex = 1613
        Me.KeyStr4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr3
        '
        Me.KeyStr3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr3.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr3.Location = New System.Drawing.Point(538, 104)
        Me.KeyStr3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr3.Name = "KeyStr3"
        Me.KeyStr3.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr3.TabIndex = 1612
        Me.KeyStr3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyStr1
        '
        Me.KeyStr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.KeyStr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStr1.ForeColor = System.Drawing.Color.Lime
        Me.KeyStr1.Location = New System.Drawing.Point(538, 54)
        Me.KeyStr1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyStr1.Name = "KeyStr1"
        Me.KeyStr1.Size = New System.Drawing.Size(185, 20)
        Me.KeyStr1.TabIndex = 1611
        Me.KeyStr1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyAct17
        '
        Me.KeyAct17.BackColor = System.Drawing.Color.Black
        Me.KeyAct17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct17.Location = New System.Drawing.Point(205, 454)
        Me.KeyAct17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct17.Name = "KeyAct17"
        Me.KeyAct17.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct17.TabIndex = 1649
        Me.KeyAct17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct16
        '
        Me.KeyAct16.BackColor = System.Drawing.Color.Black
        Me.KeyAct16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct16.Location = New System.Drawing.Point(205, 429)
        Me.KeyAct16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct16.Name = "KeyAct16"
        Me.KeyAct16.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct16.TabIndex = 1648
        Me.KeyAct16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct15
        '
        Me.KeyAct15.BackColor = System.Drawing.Color.Black
        Me.KeyAct15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyAct15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyAct15.Location = New System.Drawing.Point(205, 404)
        Me.KeyAct15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KeyAct15.Name = "KeyAct15"
        Me.KeyAct15.Size = New System.Drawing.Size(518, 20)
        Me.KeyAct15.TabIndex = 1647
        Me.KeyAct15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyAct14
        '
        Me.KeyAct14.BackColor = System.Drawing.Color.Black
    End Sub

End Class
