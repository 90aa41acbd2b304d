Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart16()
        '
        'TXT_NoImage
        '
        Me.TXT_NoImage.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_NoImage.ForeColor = System.Drawing.Color.Maroon
        Me.TXT_NoImage.Location = New System.Drawing.Point(30, 119)
        Me.TXT_NoImage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_NoImage.Name = "TXT_NoImage"
        Me.TXT_NoImage.Size = New System.Drawing.Size(400, 30)
        Me.TXT_NoImage.TabIndex = 2187
        Me.TXT_NoImage.Text = "IMAGE DATA NOT AVAILABLE"
        Me.TXT_NoImage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSC_Value1
        '
        Me.SSC_Value1.AutoEllipsis = True
        Me.SSC_Value1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSC_Value1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Value1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSC_Value1.Location = New System.Drawing.Point(229, 381)
        Me.SSC_Value1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Value1.Name = "SSC_Value1"
        Me.SSC_Value1.Size = New System.Drawing.Size(153, 17)
        Me.SSC_Value1.TabIndex = 2439
        Me.SSC_Value1.Text = "000.000 CR."
        Me.SSC_Value1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'SSC_Name1
        '
        Me.SSC_Name1.AutoEllipsis = True
        Me.SSC_Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSC_Name1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Name1.ForeColor = System.Drawing.Color.White
        Me.SSC_Name1.Location = New System.Drawing.Point(63, 350)
        Me.SSC_Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Name1.Name = "SSC_Name1"
        Me.SSC_Name1.Size = New System.Drawing.Size(319, 20)
        Me.SSC_Name1.TabIndex = 2433
        Me.SSC_Name1.Text = "STAR/PLANET NAME"
        Me.SSC_Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SB_Content
        '
        Me.SB_Content.LargeChange = 1
        Me.SB_Content.Location = New System.Drawing.Point(386, 350)
        Me.SB_Content.Name = "SB_Content"
        Me.SB_Content.Size = New System.Drawing.Size(17, 266)
        Me.SB_Content.TabIndex = 2428
        '
        'SSC_Back1
        '
        Me.SSC_Back1.AutoEllipsis = True
        Me.SSC_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSC_Back1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Back1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSC_Back1.Location = New System.Drawing.Point(63, 350)
        Me.SSC_Back1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Back1.Name = "SSC_Back1"
        Me.SSC_Back1.Size = New System.Drawing.Size(319, 48)
        Me.SSC_Back1.TabIndex = 2427
        Me.SSC_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSC_Pic1
        '
        Me.SSC_Pic1.BackColor = System.Drawing.Color.Black
        Me.SSC_Pic1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SSC_Pic1.Location = New System.Drawing.Point(8, 350)
        Me.SSC_Pic1.Name = "SSC_Pic1"
        Me.SSC_Pic1.Size = New System.Drawing.Size(48, 48)
        Me.SSC_Pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSC_Pic1.TabIndex = 2426
        Me.SSC_Pic1.TabStop = False
        '
        'Label336
        '
        Me.Label336.AutoEllipsis = True
        Me.Label336.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label336.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label336.ForeColor = System.Drawing.Color.Black
        Me.Label336.Location = New System.Drawing.Point(9, 339)
        Me.Label336.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(394, 2)
        Me.Label336.TabIndex = 2425
        Me.Label336.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_SystemContent
        '
        Me.TXT_SystemContent.AutoEllipsis = True
        Me.TXT_SystemContent.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemContent.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_SystemContent.ForeColor = System.Drawing.Color.White
        Me.TXT_SystemContent.Location = New System.Drawing.Point(9, 309)
        Me.TXT_SystemContent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemContent.Name = "TXT_SystemContent"
        Me.TXT_SystemContent.Size = New System.Drawing.Size(394, 30)
        Me.TXT_SystemContent.TabIndex = 2423
        Me.TXT_SystemContent.Text = "STAR SYSTEM CONTENT"
        Me.TXT_SystemContent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemNotes
        '
        Me.Value_SystemNotes.BackColor = System.Drawing.Color.Black
        Me.Value_SystemNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_SystemNotes.Font = New System.Drawing.Font("Sintony", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Value_SystemNotes.ForeColor = System.Drawing.Color.White
        Me.Value_SystemNotes.Location = New System.Drawing.Point(834, 464)
        Me.Value_SystemNotes.Multiline = True
        Me.Value_SystemNotes.Name = "Value_SystemNotes"
        Me.Value_SystemNotes.Size = New System.Drawing.Size(394, 121)
        Me.Value_SystemNotes.TabIndex = 2243
        Me.Value_SystemNotes.TabStop = False
        '
        'Label215
        '
        Me.Label215.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label215.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label215.ForeColor = System.Drawing.Color.Black
        Me.Label215.Location = New System.Drawing.Point(834, 457)
        Me.Label215.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(394, 2)
        Me.Label215.TabIndex = 2299
        Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_SystemNotes
        '
        Me.TXT_SystemNotes.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemNotes.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_SystemNotes.ForeColor = System.Drawing.Color.White
        Me.TXT_SystemNotes.Location = New System.Drawing.Point(834, 425)
        Me.TXT_SystemNotes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemNotes.Name = "TXT_SystemNotes"
        Me.TXT_SystemNotes.Size = New System.Drawing.Size(394, 34)
        Me.TXT_SystemNotes.TabIndex = 2298
        Me.TXT_SystemNotes.Text = "NOTES"
        Me.TXT_SystemNotes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label228
        '
        Me.Label228.AutoEllipsis = True
        Me.Label228.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label228.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label228.ForeColor = System.Drawing.Color.Black
        Me.Label228.Location = New System.Drawing.Point(467, 282)
        Me.Label228.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(756, 1)
        Me.Label228.TabIndex = 2297
        Me.Label228.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_NumberEarth
        '
        Me.Value_NumberEarth.AutoEllipsis = True
        Me.Value_NumberEarth.BackColor = System.Drawing.Color.Black
        Me.Value_NumberEarth.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_NumberEarth.ForeColor = System.Drawing.Color.White
        Me.Value_NumberEarth.Location = New System.Drawing.Point(845, 262)
        Me.Value_NumberEarth.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_NumberEarth.Name = "Value_NumberEarth"
        Me.Value_NumberEarth.Size = New System.Drawing.Size(378, 20)
        Me.Value_NumberEarth.TabIndex = 2296
        Me.Value_NumberEarth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_NumberEarth
        '
        Me.TXT_NumberEarth.AutoEllipsis = True
        Me.TXT_NumberEarth.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_NumberEarth.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_NumberEarth.ForeColor = System.Drawing.Color.Black
        Me.TXT_NumberEarth.Location = New System.Drawing.Point(467, 262)
        Me.TXT_NumberEarth.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_NumberEarth.Name = "TXT_NumberEarth"
        Me.TXT_NumberEarth.Size = New System.Drawing.Size(378, 20)
        Me.TXT_NumberEarth.TabIndex = 2295
        Me.TXT_NumberEarth.Text = "NUMBER OF EARTH-LIKE WORLDS"
        Me.TXT_NumberEarth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label234
        '
        Me.Label234.AutoEllipsis = True
        Me.Label234.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label234.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label234.ForeColor = System.Drawing.Color.Black
        Me.Label234.Location = New System.Drawing.Point(467, 247)
        Me.Label234.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(756, 1)
        Me.Label234.TabIndex = 2294
        Me.Label234.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_NumberTerra
        '
        Me.Value_NumberTerra.AutoEllipsis = True
        Me.Value_NumberTerra.BackColor = System.Drawing.Color.Black
        Me.Value_NumberTerra.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_NumberTerra.ForeColor = System.Drawing.Color.White
        Me.Value_NumberTerra.Location = New System.Drawing.Point(845, 227)
        Me.Value_NumberTerra.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_NumberTerra.Name = "Value_NumberTerra"
        Me.Value_NumberTerra.Size = New System.Drawing.Size(378, 20)
        Me.Value_NumberTerra.TabIndex = 2293
        Me.Value_NumberTerra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_NumberTerra
        '
        Me.TXT_NumberTerra.AutoEllipsis = True
        Me.TXT_NumberTerra.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_NumberTerra.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_NumberTerra.ForeColor = System.Drawing.Color.Black
        Me.TXT_NumberTerra.Location = New System.Drawing.Point(467, 227)
        Me.TXT_NumberTerra.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_NumberTerra.Name = "TXT_NumberTerra"
        Me.TXT_NumberTerra.Size = New System.Drawing.Size(378, 20)
        Me.TXT_NumberTerra.TabIndex = 2292
        Me.TXT_NumberTerra.Text = "NUMBER OF TERRAFORMABLE WORLDS"
        Me.TXT_NumberTerra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label238
        '
        Me.Label238.AutoEllipsis = True
        Me.Label238.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label238.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label238.ForeColor = System.Drawing.Color.Black
        Me.Label238.Location = New System.Drawing.Point(467, 212)
        Me.Label238.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(756, 1)
        Me.Label238.TabIndex = 2291
        Me.Label238.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_NumberPlanets
        '
        Me.Value_NumberPlanets.AutoEllipsis = True
        Me.Value_NumberPlanets.BackColor = System.Drawing.Color.Black
        Me.Value_NumberPlanets.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_NumberPlanets.ForeColor = System.Drawing.Color.White
        Me.Value_NumberPlanets.Location = New System.Drawing.Point(845, 192)
        Me.Value_NumberPlanets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_NumberPlanets.Name = "Value_NumberPlanets"
        Me.Value_NumberPlanets.Size = New System.Drawing.Size(378, 20)
        Me.Value_NumberPlanets.TabIndex = 2290
        Me.Value_NumberPlanets.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_NumberPlanets
        '
        Me.TXT_NumberPlanets.AutoEllipsis = True
        Me.TXT_NumberPlanets.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_NumberPlanets.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_NumberPlanets.ForeColor = System.Drawing.Color.Black
        Me.TXT_NumberPlanets.Location = New System.Drawing.Point(467, 192)
        Me.TXT_NumberPlanets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_NumberPlanets.Name = "TXT_NumberPlanets"
        Me.TXT_NumberPlanets.Size = New System.Drawing.Size(378, 20)
        Me.TXT_NumberPlanets.TabIndex = 2289
        Me.TXT_NumberPlanets.Text = "NUMBER OF PLANETS"
        Me.TXT_NumberPlanets.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label247
        '
        Me.Label247.AutoEllipsis = True
        Me.Label247.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label247.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label247.ForeColor = System.Drawing.Color.Black
        Me.Label247.Location = New System.Drawing.Point(834, 409)
        Me.Label247.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(394, 1)
        Me.Label247.TabIndex = 2285
        Me.Label247.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemTime
        '
        Me.Value_SystemTime.AutoEllipsis = True
        Me.Value_SystemTime.BackColor = System.Drawing.Color.Black
        Me.Value_SystemTime.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemTime.ForeColor = System.Drawing.Color.White
        Me.Value_SystemTime.Location = New System.Drawing.Point(1031, 389)
        Me.Value_SystemTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SystemTime.Name = "Value_SystemTime"
        Me.Value_SystemTime.Size = New System.Drawing.Size(197, 20)
        Me.Value_SystemTime.TabIndex = 2284
        Me.Value_SystemTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SystemTime
        '
        Me.TXT_SystemTime.AutoEllipsis = True
        Me.TXT_SystemTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemTime.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemTime.ForeColor = System.Drawing.Color.Black
        Me.TXT_SystemTime.Location = New System.Drawing.Point(834, 389)
        Me.TXT_SystemTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemTime.Name = "TXT_SystemTime"
        Me.TXT_SystemTime.Size = New System.Drawing.Size(197, 20)
        Me.TXT_SystemTime.TabIndex = 2283
        Me.TXT_SystemTime.Text = "INVESTIGATION TIME"
        Me.TXT_SystemTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label264
        '
        Me.Label264.AutoEllipsis = True
        Me.Label264.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label264.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label264.ForeColor = System.Drawing.Color.Black
        Me.Label264.Location = New System.Drawing.Point(834, 374)
        Me.Label264.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(394, 1)
        Me.Label264.TabIndex = 2270
        Me.Label264.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label266
        '
        Me.Label266.AutoEllipsis = True
        Me.Label266.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label266.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label266.ForeColor = System.Drawing.Color.Black
        Me.Label266.Location = New System.Drawing.Point(422, 584)
        Me.Label266.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(394, 1)
        Me.Label266.TabIndex = 2268
        Me.Label266.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label267
        '
        Me.Label267.AutoEllipsis = True
        Me.Label267.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label267.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label267.ForeColor = System.Drawing.Color.Black
        Me.Label267.Location = New System.Drawing.Point(422, 549)
        Me.Label267.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(394, 1)
        Me.Label267.TabIndex = 2267
        Me.Label267.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label268
        '
        Me.Label268.AutoEllipsis = True
        Me.Label268.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label268.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label268.ForeColor = System.Drawing.Color.Black
        Me.Label268.Location = New System.Drawing.Point(423, 514)
        Me.Label268.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(394, 1)
        Me.Label268.TabIndex = 2266
        Me.Label268.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DistanceSol
        '
        Me.Value_DistanceSol.AutoEllipsis = True
        Me.Value_DistanceSol.BackColor = System.Drawing.Color.Black
        Me.Value_DistanceSol.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistanceSol.ForeColor = System.Drawing.Color.White
        Me.Value_DistanceSol.Location = New System.Drawing.Point(619, 494)
        Me.Value_DistanceSol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_DistanceSol.Name = "Value_DistanceSol"
        Me.Value_DistanceSol.Size = New System.Drawing.Size(197, 20)
        Me.Value_DistanceSol.TabIndex = 2265
        Me.Value_DistanceSol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_DistanceSol
        '
        Me.TXT_DistanceSol.AutoEllipsis = True
        Me.TXT_DistanceSol.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_DistanceSol.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DistanceSol.ForeColor = System.Drawing.Color.Black
        Me.TXT_DistanceSol.Location = New System.Drawing.Point(422, 494)
        Me.TXT_DistanceSol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_DistanceSol.Name = "TXT_DistanceSol"
        Me.TXT_DistanceSol.Size = New System.Drawing.Size(197, 20)
        Me.TXT_DistanceSol.TabIndex = 2264
        Me.TXT_DistanceSol.Text = "SOL STAR SYSTEM"
        Me.TXT_DistanceSol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label271
        '
        Me.Label271.AutoEllipsis = True
        Me.Label271.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label271.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label271.ForeColor = System.Drawing.Color.Black
        Me.Label271.Location = New System.Drawing.Point(423, 479)
        Me.Label271.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(394, 1)
        Me.Label271.TabIndex = 2263
        Me.Label271.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DistanceGalCore
        '
        Me.Value_DistanceGalCore.AutoEllipsis = True
        Me.Value_DistanceGalCore.BackColor = System.Drawing.Color.Black
        Me.Value_DistanceGalCore.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistanceGalCore.ForeColor = System.Drawing.Color.White
        Me.Value_DistanceGalCore.Location = New System.Drawing.Point(619, 529)
        Me.Value_DistanceGalCore.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_DistanceGalCore.Name = "Value_DistanceGalCore"
        Me.Value_DistanceGalCore.Size = New System.Drawing.Size(197, 20)
        Me.Value_DistanceGalCore.TabIndex = 2262
        Me.Value_DistanceGalCore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_DistanceGalCore
        '
        Me.TXT_DistanceGalCore.AutoEllipsis = True
        Me.TXT_DistanceGalCore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_DistanceGalCore.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DistanceGalCore.ForeColor = System.Drawing.Color.Black
        Me.TXT_DistanceGalCore.Location = New System.Drawing.Point(422, 529)
        Me.TXT_DistanceGalCore.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_DistanceGalCore.Name = "TXT_DistanceGalCore"
        Me.TXT_DistanceGalCore.Size = New System.Drawing.Size(197, 20)
        Me.TXT_DistanceGalCore.TabIndex = 2261
        Me.TXT_DistanceGalCore.Text = "GALACTIC CORE"
        Me.TXT_DistanceGalCore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label274
        '
        Me.Label274.AutoEllipsis = True
        Me.Label274.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label274.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label274.ForeColor = System.Drawing.Color.Black
        Me.Label274.Location = New System.Drawing.Point(422, 444)
        Me.Label274.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(394, 1)
        Me.Label274.TabIndex = 2260
        Me.Label274.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DistanceLastWP
        '
        Me.Value_DistanceLastWP.AutoEllipsis = True
        Me.Value_DistanceLastWP.BackColor = System.Drawing.Color.Black
        Me.Value_DistanceLastWP.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistanceLastWP.ForeColor = System.Drawing.Color.White
        Me.Value_DistanceLastWP.Location = New System.Drawing.Point(619, 389)
        Me.Value_DistanceLastWP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_DistanceLastWP.Name = "Value_DistanceLastWP"
        Me.Value_DistanceLastWP.Size = New System.Drawing.Size(197, 20)
        Me.Value_DistanceLastWP.TabIndex = 2259
        Me.Value_DistanceLastWP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_DistanceLastWP
        '
        Me.TXT_DistanceLastWP.AutoEllipsis = True
        Me.TXT_DistanceLastWP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_DistanceLastWP.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DistanceLastWP.ForeColor = System.Drawing.Color.Black
        Me.TXT_DistanceLastWP.Location = New System.Drawing.Point(422, 389)
        Me.TXT_DistanceLastWP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_DistanceLastWP.Name = "TXT_DistanceLastWP"
        Me.TXT_DistanceLastWP.Size = New System.Drawing.Size(197, 20)
        Me.TXT_DistanceLastWP.TabIndex = 2258
        Me.TXT_DistanceLastWP.Text = "LAST WAYPOINT"
        Me.TXT_DistanceLastWP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_AddSystemMap
        '
        Me.BTN_AddSystemMap.BackColor = System.Drawing.Color.Black
        Me.BTN_AddSystemMap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_AddSystemMap.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AddSystemMap.ForeColor = System.Drawing.Color.White
        Me.BTN_AddSystemMap.Location = New System.Drawing.Point(5, 264)
        Me.BTN_AddSystemMap.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_AddSystemMap.Name = "BTN_AddSystemMap"
        Me.BTN_AddSystemMap.Size = New System.Drawing.Size(450, 20)
        Me.BTN_AddSystemMap.TabIndex = 2240
        Me.BTN_AddSystemMap.Text = "ADD STAR SYSTEM MAP PICTURE"
        Me.BTN_AddSystemMap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label279
        '
        Me.Label279.AutoEllipsis = True
        Me.Label279.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label279.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label279.ForeColor = System.Drawing.Color.Black
        Me.Label279.Location = New System.Drawing.Point(834, 339)
        Me.Label279.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(394, 2)
        Me.Label279.TabIndex = 2257
        Me.Label279.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_TimeStats2
        '
        Me.TXT_TimeStats2.AutoEllipsis = True
        Me.TXT_TimeStats2.BackColor = System.Drawing.Color.Black
        Me.TXT_TimeStats2.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_TimeStats2.ForeColor = System.Drawing.Color.White
        Me.TXT_TimeStats2.Location = New System.Drawing.Point(834, 307)
        Me.TXT_TimeStats2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TimeStats2.Name = "TXT_TimeStats2"
        Me.TXT_TimeStats2.Size = New System.Drawing.Size(394, 34)
        Me.TXT_TimeStats2.TabIndex = 2256
        Me.TXT_TimeStats2.Text = "TIME STATISTICS"
        Me.TXT_TimeStats2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label283
        '
        Me.Label283.AutoEllipsis = True
        Me.Label283.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label283.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label283.ForeColor = System.Drawing.Color.Black
        Me.Label283.Location = New System.Drawing.Point(422, 339)
        Me.Label283.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(394, 2)
        Me.Label283.TabIndex = 2242
        Me.Label283.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label284
        '
        Me.Label284.AutoEllipsis = True
        Me.Label284.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label284.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label284.ForeColor = System.Drawing.Color.Black
        Me.Label284.Location = New System.Drawing.Point(422, 374)
        Me.Label284.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(394, 1)
        Me.Label284.TabIndex = 2253
        Me.Label284.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_DestinationBoard
        '
        Me.TXT_DestinationBoard.AutoEllipsis = True
        Me.TXT_DestinationBoard.BackColor = System.Drawing.Color.Black
        Me.TXT_DestinationBoard.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_DestinationBoard.ForeColor = System.Drawing.Color.White
        Me.TXT_DestinationBoard.Location = New System.Drawing.Point(422, 307)
        Me.TXT_DestinationBoard.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_DestinationBoard.Name = "TXT_DestinationBoard"
        Me.TXT_DestinationBoard.Size = New System.Drawing.Size(394, 34)
        Me.TXT_DestinationBoard.TabIndex = 2241
        Me.TXT_DestinationBoard.Text = "DESTINATION BOARD"
        Me.TXT_DestinationBoard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemValue
        '
        Me.Value_SystemValue.AutoEllipsis = True
        Me.Value_SystemValue.BackColor = System.Drawing.Color.Black
        Me.Value_SystemValue.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemValue.ForeColor = System.Drawing.Color.White
        Me.Value_SystemValue.Location = New System.Drawing.Point(845, 87)
        Me.Value_SystemValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SystemValue.Name = "Value_SystemValue"
        Me.Value_SystemValue.Size = New System.Drawing.Size(378, 20)
        Me.Value_SystemValue.TabIndex = 2252
        Me.Value_SystemValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SystemValue
        '
        Me.TXT_SystemValue.AutoEllipsis = True
        Me.TXT_SystemValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemValue.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemValue.ForeColor = System.Drawing.Color.Black
        Me.TXT_SystemValue.Location = New System.Drawing.Point(467, 87)
        Me.TXT_SystemValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemValue.Name = "TXT_SystemValue"
        Me.TXT_SystemValue.Size = New System.Drawing.Size(378, 20)
        Me.TXT_SystemValue.TabIndex = 2251
        Me.TXT_SystemValue.Text = "STAR SYSTEM VALUE"
        Me.TXT_SystemValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label288
        '
        Me.Label288.AutoEllipsis = True
        Me.Label288.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label288.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label288.ForeColor = System.Drawing.Color.Black
        Me.Label288.Location = New System.Drawing.Point(421, 409)
        Me.Label288.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(394, 1)
        Me.Label288.TabIndex = 2250
        Me.Label288.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label291
        '
        Me.Label291.AutoEllipsis = True
        Me.Label291.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label291.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.ForeColor = System.Drawing.Color.Black
        Me.Label291.Location = New System.Drawing.Point(467, 177)
        Me.Label291.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(756, 1)
        Me.Label291.TabIndex = 2249
        Me.Label291.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label292
        '
        Me.Label292.AutoEllipsis = True
        Me.Label292.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label292.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label292.ForeColor = System.Drawing.Color.Black
        Me.Label292.Location = New System.Drawing.Point(467, 142)
        Me.Label292.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(756, 1)
        Me.Label292.TabIndex = 2248
        Me.Label292.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_NumberStars
        '
        Me.Value_NumberStars.AutoEllipsis = True
        Me.Value_NumberStars.BackColor = System.Drawing.Color.Black
        Me.Value_NumberStars.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_NumberStars.ForeColor = System.Drawing.Color.White
        Me.Value_NumberStars.Location = New System.Drawing.Point(845, 157)
        Me.Value_NumberStars.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_NumberStars.Name = "Value_NumberStars"
        Me.Value_NumberStars.Size = New System.Drawing.Size(378, 20)
        Me.Value_NumberStars.TabIndex = 2247
        Me.Value_NumberStars.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label294
        '
        Me.Label294.AutoEllipsis = True
        Me.Label294.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label294.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label294.ForeColor = System.Drawing.Color.Black
        Me.Label294.Location = New System.Drawing.Point(467, 107)
        Me.Label294.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(756, 1)
        Me.Label294.TabIndex = 2246
        Me.Label294.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemVisited
        '
        Me.Value_SystemVisited.AutoEllipsis = True
        Me.Value_SystemVisited.BackColor = System.Drawing.Color.Black
        Me.Value_SystemVisited.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemVisited.ForeColor = System.Drawing.Color.White
        Me.Value_SystemVisited.Location = New System.Drawing.Point(1031, 354)
        Me.Value_SystemVisited.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SystemVisited.Name = "Value_SystemVisited"
        Me.Value_SystemVisited.Size = New System.Drawing.Size(197, 20)
        Me.Value_SystemVisited.TabIndex = 2235
        Me.Value_SystemVisited.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SystemCoords
        '
        Me.TXT_SystemCoords.AutoEllipsis = True
        Me.TXT_SystemCoords.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemCoords.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_SystemCoords.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemCoords.Location = New System.Drawing.Point(467, 48)
        Me.TXT_SystemCoords.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemCoords.Name = "TXT_SystemCoords"
        Me.TXT_SystemCoords.Size = New System.Drawing.Size(756, 26)
        Me.TXT_SystemCoords.TabIndex = 2245
        Me.TXT_SystemCoords.Text = "X [00000.0000] Y [00000.0000} Z [00000.0000]"
        Me.TXT_SystemCoords.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DistanceJumped
        '
        Me.Value_DistanceJumped.AutoEllipsis = True
        Me.Value_DistanceJumped.BackColor = System.Drawing.Color.Black
        Me.Value_DistanceJumped.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistanceJumped.ForeColor = System.Drawing.Color.White
        Me.Value_DistanceJumped.Location = New System.Drawing.Point(619, 564)
        Me.Value_DistanceJumped.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_DistanceJumped.Name = "Value_DistanceJumped"
        Me.Value_DistanceJumped.Size = New System.Drawing.Size(197, 20)
        Me.Value_DistanceJumped.TabIndex = 2236
        Me.Value_DistanceJumped.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SystemVisited
        '
        Me.TXT_SystemVisited.AutoEllipsis = True
        Me.TXT_SystemVisited.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemVisited.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemVisited.ForeColor = System.Drawing.Color.Black
        Me.TXT_SystemVisited.Location = New System.Drawing.Point(834, 354)
        Me.TXT_SystemVisited.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemVisited.Name = "TXT_SystemVisited"
        Me.TXT_SystemVisited.Size = New System.Drawing.Size(197, 20)
        Me.TXT_SystemVisited.TabIndex = 2228
        Me.TXT_SystemVisited.Text = "STAR SYSTEM VISITED"
        Me.TXT_SystemVisited.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PIC_SystemMap
        '
        Me.PIC_SystemMap.BackColor = System.Drawing.Color.Black
        Me.PIC_SystemMap.Location = New System.Drawing.Point(5, 8)
        Me.PIC_SystemMap.Name = "PIC_SystemMap"
        Me.PIC_SystemMap.Size = New System.Drawing.Size(450, 252)
        Me.PIC_SystemMap.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_SystemMap.TabIndex = 2244
        Me.PIC_SystemMap.TabStop = False
        '
        'TXT_SystemName
        '
        Me.TXT_SystemName.AutoEllipsis = True
        Me.TXT_SystemName.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemName.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_SystemName.ForeColor = System.Drawing.Color.White
        Me.TXT_SystemName.Location = New System.Drawing.Point(467, 9)
        Me.TXT_SystemName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemName.Name = "TXT_SystemName"
        Me.TXT_SystemName.Size = New System.Drawing.Size(756, 34)
        Me.TXT_SystemName.TabIndex = 2237
        Me.TXT_SystemName.Text = "STAR SYSTEM NAME"
        Me.TXT_SystemName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_DistanceJumped
        '
        Me.TXT_DistanceJumped.AutoEllipsis = True
        Me.TXT_DistanceJumped.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_DistanceJumped.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DistanceJumped.ForeColor = System.Drawing.Color.Black
        Me.TXT_DistanceJumped.Location = New System.Drawing.Point(422, 564)
        Me.TXT_DistanceJumped.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_DistanceJumped.Name = "TXT_DistanceJumped"
        Me.TXT_DistanceJumped.Size = New System.Drawing.Size(197, 20)
        Me.TXT_DistanceJumped.TabIndex = 2229
        Me.TXT_DistanceJumped.Text = "DISTANCE JUMPED"
        Me.TXT_DistanceJumped.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label303
        '
        Me.Label303.AutoEllipsis = True
        Me.Label303.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label303.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label303.ForeColor = System.Drawing.Color.Black
        Me.Label303.Location = New System.Drawing.Point(467, 43)
        Me.Label303.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(756, 2)
        Me.Label303.TabIndex = 2238
        Me.Label303.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_NumberStars
        '
        Me.TXT_NumberStars.AutoEllipsis = True
        Me.TXT_NumberStars.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_NumberStars.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_NumberStars.ForeColor = System.Drawing.Color.Black
        Me.TXT_NumberStars.Location = New System.Drawing.Point(467, 157)
        Me.TXT_NumberStars.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_NumberStars.Name = "TXT_NumberStars"
        Me.TXT_NumberStars.Size = New System.Drawing.Size(378, 20)
        Me.TXT_NumberStars.TabIndex = 2222
        Me.TXT_NumberStars.Text = "NUMBER OF STARS"
        Me.TXT_NumberStars.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_DistanceEnd
        '
        Me.Value_DistanceEnd.AutoEllipsis = True
        Me.Value_DistanceEnd.BackColor = System.Drawing.Color.Black
        Me.Value_DistanceEnd.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistanceEnd.ForeColor = System.Drawing.Color.White
        Me.Value_DistanceEnd.Location = New System.Drawing.Point(619, 459)
        Me.Value_DistanceEnd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_DistanceEnd.Name = "Value_DistanceEnd"
        Me.Value_DistanceEnd.Size = New System.Drawing.Size(197, 20)
        Me.Value_DistanceEnd.TabIndex = 2230
        Me.Value_DistanceEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_DistanceNextWP
        '
        Me.Value_DistanceNextWP.AutoEllipsis = True
        Me.Value_DistanceNextWP.BackColor = System.Drawing.Color.Black
        Me.Value_DistanceNextWP.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistanceNextWP.ForeColor = System.Drawing.Color.White
        Me.Value_DistanceNextWP.Location = New System.Drawing.Point(619, 424)
        Me.Value_DistanceNextWP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_DistanceNextWP.Name = "Value_DistanceNextWP"
        Me.Value_DistanceNextWP.Size = New System.Drawing.Size(197, 20)
        Me.Value_DistanceNextWP.TabIndex = 2231
        Me.Value_DistanceNextWP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_DistanceNextWP
        '
        Me.TXT_DistanceNextWP.AutoEllipsis = True
        Me.TXT_DistanceNextWP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_DistanceNextWP.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DistanceNextWP.ForeColor = System.Drawing.Color.Black
        Me.TXT_DistanceNextWP.Location = New System.Drawing.Point(421, 424)
        Me.TXT_DistanceNextWP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_DistanceNextWP.Name = "TXT_DistanceNextWP"
        Me.TXT_DistanceNextWP.Size = New System.Drawing.Size(197, 20)
        Me.TXT_DistanceNextWP.TabIndex = 2224
        Me.TXT_DistanceNextWP.Text = "NEXT WAYPOINT"
        Me.TXT_DistanceNextWP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_DistanceStart
        '
        Me.Value_DistanceStart.AutoEllipsis = True
        Me.Value_DistanceStart.BackColor = System.Drawing.Color.Black
        Me.Value_DistanceStart.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistanceStart.ForeColor = System.Drawing.Color.White
        Me.Value_DistanceStart.Location = New System.Drawing.Point(619, 354)
        Me.Value_DistanceStart.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_DistanceStart.Name = "Value_DistanceStart"
        Me.Value_DistanceStart.Size = New System.Drawing.Size(197, 20)
        Me.Value_DistanceStart.TabIndex = 2232
        Me.Value_DistanceStart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_DistanceStart
        '
        Me.TXT_DistanceStart.AutoEllipsis = True
        Me.TXT_DistanceStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_DistanceStart.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DistanceStart.ForeColor = System.Drawing.Color.Black
        Me.TXT_DistanceStart.Location = New System.Drawing.Point(422, 354)
        Me.TXT_DistanceStart.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_DistanceStart.Name = "TXT_DistanceStart"
        Me.TXT_DistanceStart.Size = New System.Drawing.Size(197, 20)
        Me.TXT_DistanceStart.TabIndex = 2225
        Me.TXT_DistanceStart.Text = "START STAR SYSTEM"
        Me.TXT_DistanceStart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_DistanceEnd
        '
        Me.TXT_DistanceEnd.AutoEllipsis = True
        Me.TXT_DistanceEnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_DistanceEnd.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DistanceEnd.ForeColor = System.Drawing.Color.Black
        Me.TXT_DistanceEnd.Location = New System.Drawing.Point(422, 459)
        Me.TXT_DistanceEnd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_DistanceEnd.Name = "TXT_DistanceEnd"
        Me.TXT_DistanceEnd.Size = New System.Drawing.Size(197, 20)
        Me.TXT_DistanceEnd.TabIndex = 2223
        Me.TXT_DistanceEnd.Text = "END STAR SYSTEM"
        Me.TXT_DistanceEnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SystemExtent
        '
        Me.Value_SystemExtent.AutoEllipsis = True
        Me.Value_SystemExtent.BackColor = System.Drawing.Color.Black
        Me.Value_SystemExtent.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemExtent.ForeColor = System.Drawing.Color.White
        Me.Value_SystemExtent.Location = New System.Drawing.Point(845, 122)
        Me.Value_SystemExtent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SystemExtent.Name = "Value_SystemExtent"
        Me.Value_SystemExtent.Size = New System.Drawing.Size(378, 20)
        Me.Value_SystemExtent.TabIndex = 2233
        Me.Value_SystemExtent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SystemExtent
        '
        Me.TXT_SystemExtent.AutoEllipsis = True
        Me.TXT_SystemExtent.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemExtent.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemExtent.ForeColor = System.Drawing.Color.Black
        Me.TXT_SystemExtent.Location = New System.Drawing.Point(467, 122)
        Me.TXT_SystemExtent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemExtent.Name = "TXT_SystemExtent"
        Me.TXT_SystemExtent.Size = New System.Drawing.Size(378, 20)
        Me.TXT_SystemExtent.TabIndex = 2226
        Me.TXT_SystemExtent.Text = "STAR SYSTEM EXTENT"
        Me.TXT_SystemExtent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_ShipSummary
        '
        Me.Panel_ShipSummary.BackColor = System.Drawing.Color.Black
        Me.Panel_ShipSummary.Controls.Add(Me.BTN_AllModules)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_PIC_Aim4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_PIC_Aim3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_PIC_Aim2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_PIC_Aim1)
        Me.Panel_ShipSummary.Controls.Add(Me.BTN_UtilityMounts)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod8Value4)
        Me.Panel_ShipSummary.Controls.Add(Me.BTN_Hardpoints)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod8Name4)
        Me.Panel_ShipSummary.Controls.Add(Me.BTN_OptionalInternal)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod4Value4)
        Me.Panel_ShipSummary.Controls.Add(Me.BTN_CoreInternal)
        Me.Panel_ShipSummary.Controls.Add(Me.Label343)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod4Name4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod7Value4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod7Name4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod3Value4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod3Name4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod6Value4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod6Name4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod2Value4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod2Name4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod5Value4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod5Name4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod1Value4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod1Name4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEQuality4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EELevel4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEBlueprint4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEEngineer4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEName4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_PIC_Type4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Health4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Active4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Priority4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Storage4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mag4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Name4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Type4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Back4)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod8Value3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod8Name3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod4Value3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod4Name3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod7Value3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod7Name3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod3Value3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod3Name3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod6Value3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod6Name3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod2Value3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod2Name3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod5Value3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod5Name3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod1Value3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod1Name3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEQuality3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EELevel3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEBlueprint3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEEngineer3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEName3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_PIC_Type3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Health3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Active3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Priority3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Storage3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mag3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Name3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Type3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Back3)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod8Value2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod8Name2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod4Value2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod4Name2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod7Value2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod7Name2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod3Value2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod3Name2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod6Value2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod6Name2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod2Value2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod2Name2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod5Value2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod5Name2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod1Value2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod1Name2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEQuality2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EELevel2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEBlueprint2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEEngineer2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEName2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_PIC_Type2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Health2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Active2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Priority2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Storage2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mag2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Name2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Type2)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Back2)
        Me.Panel_ShipSummary.Controls.Add(Me.SB_Modules)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod8Value1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod8Name1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod4Value1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod4Name1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod7Value1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod7Name1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod3Value1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod3Name1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod6Value1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod6Name1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod2Value1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod2Name1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod5Value1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod5Name1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod1Value1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_Mod1Name1)
        Me.Panel_ShipSummary.Controls.Add(Me.MD_EEQuality1)
    End Sub
End Class
