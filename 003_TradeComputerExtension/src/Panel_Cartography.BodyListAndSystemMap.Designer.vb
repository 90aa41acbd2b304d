Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        BTN_ScrollRight_WD3.BorderStyle = BorderStyle.FixedSingle
        BTN_ScrollRight_WD3.Font = New Font("Wingdings 3", 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(2, Byte))
        BTN_ScrollRight_WD3.ForeColor = Color.White
        BTN_ScrollRight_WD3.Location = New Point(1185, 40)
        BTN_ScrollRight_WD3.Margin = New Padding(4, 0, 4, 0)
        BTN_ScrollRight_WD3.Name = "BTN_ScrollRight_WD3"
        BTN_ScrollRight_WD3.Size = New Size(35, 94)
        BTN_ScrollRight_WD3.TabIndex = 2161
        BTN_ScrollRight_WD3.Text = "w"
        BTN_ScrollRight_WD3.TextAlign = ContentAlignment.MiddleCenter
        ' BTN_ScrollLeft_WD3
        BTN_ScrollLeft_WD3.BackColor = Color.Black
        BTN_ScrollLeft_WD3.BorderStyle = BorderStyle.FixedSingle
        BTN_ScrollLeft_WD3.Font = New Font("Wingdings 3", 15.75!, FontStyle.Bold, GraphicsUnit.Point, CType(2, Byte))
        BTN_ScrollLeft_WD3.ForeColor = Color.White
        BTN_ScrollLeft_WD3.Location = New Point(10, 40)
        BTN_ScrollLeft_WD3.Margin = New Padding(4, 0, 4, 0)
        BTN_ScrollLeft_WD3.Name = "BTN_ScrollLeft_WD3"
        BTN_ScrollLeft_WD3.Size = New Size(35, 94)
        BTN_ScrollLeft_WD3.TabIndex = 1682
        BTN_ScrollLeft_WD3.Text = "t"
        BTN_ScrollLeft_WD3.TextAlign = ContentAlignment.MiddleCenter
        ' PIC_Body10
        PIC_Body10.BackColor = Color.Black
        PIC_Body10.BorderStyle = BorderStyle.FixedSingle
        PIC_Body10.Location = New Point(1066, 58)
        PIC_Body10.Name = "PIC_Body10"
        PIC_Body10.Size = New Size(100, 56)
        PIC_Body10.SizeMode = PictureBoxSizeMode.Zoom
        PIC_Body10.TabIndex = 2160
        PIC_Body10.TabStop = False
        ' PIC_Body9
        PIC_Body9.BackColor = Color.Black
        PIC_Body9.BorderStyle = BorderStyle.FixedSingle
        PIC_Body9.Location = New Point(960, 58)
        PIC_Body9.Name = "PIC_Body9"
        PIC_Body9.Size = New Size(100, 56)
        PIC_Body9.SizeMode = PictureBoxSizeMode.Zoom
        PIC_Body9.TabIndex = 2159
        PIC_Body9.TabStop = False
        ' PIC_Body8
        PIC_Body8.BackColor = Color.Black
        PIC_Body8.BorderStyle = BorderStyle.FixedSingle
        PIC_Body8.Location = New Point(854, 58)
        PIC_Body8.Name = "PIC_Body8"
        PIC_Body8.Size = New Size(100, 56)
        PIC_Body8.SizeMode = PictureBoxSizeMode.Zoom
        PIC_Body8.TabIndex = 2158
        PIC_Body8.TabStop = False
        ' PIC_Body7
        PIC_Body7.BackColor = Color.Black
        PIC_Body7.BorderStyle = BorderStyle.FixedSingle
        PIC_Body7.Location = New Point(748, 58)
        PIC_Body7.Name = "PIC_Body7"
        PIC_Body7.Size = New Size(100, 56)
        PIC_Body7.SizeMode = PictureBoxSizeMode.Zoom
        PIC_Body7.TabIndex = 2157
        PIC_Body7.TabStop = False
        ' Crew_Line
        Crew_Line.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Crew_Line.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Crew_Line.ForeColor = Color.Black
        Crew_Line.Location = New Point(5, 138)
        Crew_Line.Margin = New Padding(4, 0, 4, 0)
        Crew_Line.Name = "Crew_Line"
        Crew_Line.Size = New Size(1220, 3)
        Crew_Line.TabIndex = 2156
        Crew_Line.TextAlign = ContentAlignment.MiddleCenter
        ' BTN_SortByName
        BTN_SortByName.BackColor = Color.Black
        BTN_SortByName.BorderStyle = BorderStyle.FixedSingle
        BTN_SortByName.Font = New Font("Sintony", 12F, FontStyle.Bold)
        BTN_SortByName.ForeColor = Color.White
        BTN_SortByName.Location = New Point(852, 8)
        BTN_SortByName.Margin = New Padding(4, 0, 4, 0)
        BTN_SortByName.Name = "BTN_SortByName"
        BTN_SortByName.Size = New Size(183, 20)
        BTN_SortByName.TabIndex = 1692
        BTN_SortByName.Text = "NAME"
        BTN_SortByName.TextAlign = ContentAlignment.MiddleCenter
        ' PIC_Body6
        PIC_Body6.BackColor = Color.Black
        PIC_Body6.BorderStyle = BorderStyle.FixedSingle
        PIC_Body6.Location = New Point(642, 58)
        PIC_Body6.Name = "PIC_Body6"
        PIC_Body6.Size = New Size(100, 56)
        PIC_Body6.SizeMode = PictureBoxSizeMode.Zoom
        PIC_Body6.TabIndex = 2155
        PIC_Body6.TabStop = False
        ' BTN_SortByDistance
        BTN_SortByDistance.BackColor = Color.Black
        BTN_SortByDistance.BorderStyle = BorderStyle.FixedSingle
        BTN_SortByDistance.Font = New Font("Sintony", 12F, FontStyle.Bold)
        BTN_SortByDistance.ForeColor = Color.White
        BTN_SortByDistance.Location = New Point(1043, 8)
        BTN_SortByDistance.Margin = New Padding(4, 0, 4, 0)
        BTN_SortByDistance.Name = "BTN_SortByDistance"
        BTN_SortByDistance.Size = New Size(183, 20)
        BTN_SortByDistance.TabIndex = 1680
        BTN_SortByDistance.Text = "DISTANCE"
        BTN_SortByDistance.TextAlign = ContentAlignment.MiddleCenter
        ' PIC_Body5
        PIC_Body5.BackColor = Color.Black
        PIC_Body5.BorderStyle = BorderStyle.FixedSingle
        PIC_Body5.Location = New Point(536, 58)
        PIC_Body5.Name = "PIC_Body5"
        PIC_Body5.Size = New Size(100, 56)
        PIC_Body5.SizeMode = PictureBoxSizeMode.Zoom
        PIC_Body5.TabIndex = 2154
        PIC_Body5.TabStop = False
        ' PIC_Body4
        PIC_Body4.BackColor = Color.Black
        PIC_Body4.BorderStyle = BorderStyle.FixedSingle
        PIC_Body4.Location = New Point(430, 58)
        PIC_Body4.Name = "PIC_Body4"
        PIC_Body4.Size = New Size(100, 56)
        PIC_Body4.SizeMode = PictureBoxSizeMode.Zoom
        PIC_Body4.TabIndex = 2153
        PIC_Body4.TabStop = False
        ' PIC_Body3
        PIC_Body3.BackColor = Color.Black
        PIC_Body3.BorderStyle = BorderStyle.FixedSingle
        PIC_Body3.Location = New Point(324, 58)
        PIC_Body3.Name = "PIC_Body3"
        PIC_Body3.Size = New Size(100, 56)
        PIC_Body3.SizeMode = PictureBoxSizeMode.Zoom
        PIC_Body3.TabIndex = 2152
        PIC_Body3.TabStop = False
        ' PIC_Body2
        PIC_Body2.BackColor = Color.Black
        PIC_Body2.BorderStyle = BorderStyle.FixedSingle
        PIC_Body2.Location = New Point(218, 58)
        PIC_Body2.Name = "PIC_Body2"
        PIC_Body2.Size = New Size(100, 56)
        PIC_Body2.SizeMode = PictureBoxSizeMode.Zoom
        PIC_Body2.TabIndex = 2151
        PIC_Body2.TabStop = False
        ' PIC_Body1
        PIC_Body1.BackColor = Color.Black
        PIC_Body1.BorderStyle = BorderStyle.FixedSingle
        PIC_Body1.Location = New Point(62, 44)
        PIC_Body1.Name = "PIC_Body1"
        PIC_Body1.Size = New Size(150, 84)
        PIC_Body1.SizeMode = PictureBoxSizeMode.Zoom
        PIC_Body1.TabIndex = 2150
        PIC_Body1.TabStop = False
        ' Content_Highlight
        Content_Highlight.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Content_Highlight.BorderStyle = BorderStyle.FixedSingle
        Content_Highlight.Font = New Font("Sintony", 9.749999F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Content_Highlight.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Content_Highlight.Location = New Point(59, 41)
        Content_Highlight.Margin = New Padding(4, 0, 4, 0)
        Content_Highlight.Name = "Content_Highlight"
        Content_Highlight.Size = New Size(156, 90)
        Content_Highlight.TabIndex = 2162
        Content_Highlight.TextAlign = ContentAlignment.MiddleCenter
        ' Label5
        Label5.BackColor = Color.FromArgb(CByte(32), CByte(16), CByte(0))
        Label5.Font = New Font("Sintony", 14F, FontStyle.Bold)
        Label5.ForeColor = Color.White
        Label5.Location = New Point(5, 36)
        Label5.Margin = New Padding(4, 0, 4, 0)
        Label5.Name = "Label5"
        Label5.Size = New Size(1220, 102)
        Label5.TabIndex = 2163
        Label5.TextAlign = ContentAlignment.MiddleLeft
        ' Label13
        Label13.AutoEllipsis = True
        Label13.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label13.Font = New Font("Sintony", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label13.ForeColor = Color.Black
        Label13.Location = New Point(467, 39)
        Label13.Margin = New Padding(4, 0, 4, 0)
        Label13.Name = "Label13"
        Label13.Size = New Size(756, 2)
        Label13.TabIndex = 1652
        Label13.TextAlign = ContentAlignment.MiddleCenter
        ' TXT_StarName
        TXT_StarName.AutoEllipsis = True
        TXT_StarName.BackColor = Color.Black
        TXT_StarName.Font = New Font("Sintony", 14F, FontStyle.Bold)
        TXT_StarName.ForeColor = Color.White
        TXT_StarName.Location = New Point(467, 5)
        TXT_StarName.Margin = New Padding(4, 0, 4, 0)
        TXT_StarName.Name = "TXT_StarName"
        TXT_StarName.Size = New Size(756, 34)
        TXT_StarName.TabIndex = 1651
        TXT_StarName.Text = "STAR NAME"
        TXT_StarName.TextAlign = ContentAlignment.MiddleCenter
        ' TB_StarRings
        TB_StarRings.BackColor = Color.Black
        TB_StarRings.BorderStyle = BorderStyle.FixedSingle
        TB_StarRings.Font = New Font("Sintony", 11F, FontStyle.Bold)
        TB_StarRings.ForeColor = Color.White
        TB_StarRings.Location = New Point(833, 465)
        TB_StarRings.Multiline = True
        TB_StarRings.Name = "TB_StarRings"
        TB_StarRings.ReadOnly = True
        TB_StarRings.Size = New Size(394, 121)
        TB_StarRings.TabIndex = 1686
        TB_StarRings.TabStop = False
        ' Value_StarAge
        Value_StarAge.AutoEllipsis = True
        Value_StarAge.BackColor = Color.Black
        Value_StarAge.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Value_StarAge.ForeColor = Color.White
        Value_StarAge.Location = New Point(202, 565)
        Value_StarAge.Margin = New Padding(4, 0, 4, 0)
        Value_StarAge.Name = "Value_StarAge"
        Value_StarAge.Size = New Size(197, 20)
        Value_StarAge.TabIndex = 1521
        Value_StarAge.TextAlign = ContentAlignment.MiddleRight
        ' Value_StarRotationPeriod
        Value_StarRotationPeriod.AutoEllipsis = True
        Value_StarRotationPeriod.BackColor = Color.Black
        Value_StarRotationPeriod.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Value_StarRotationPeriod.ForeColor = Color.White
        Value_StarRotationPeriod.Location = New Point(1030, 355)
        Value_StarRotationPeriod.Margin = New Padding(4, 0, 4, 0)
        Value_StarRotationPeriod.Name = "Value_StarRotationPeriod"
        Value_StarRotationPeriod.Size = New Size(197, 20)
        Value_StarRotationPeriod.TabIndex = 1520
        Value_StarRotationPeriod.TextAlign = ContentAlignment.MiddleRight
        ' Value_StarOrbit
        Value_StarOrbit.AutoEllipsis = True
        Value_StarOrbit.BackColor = Color.Black
        Value_StarOrbit.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Value_StarOrbit.ForeColor = Color.White
        Value_StarOrbit.Location = New Point(616, 355)
        Value_StarOrbit.Margin = New Padding(4, 0, 4, 0)
        Value_StarOrbit.Name = "Value_StarOrbit"
        Value_StarOrbit.Size = New Size(197, 20)
        Value_StarOrbit.TabIndex = 1519
        Value_StarOrbit.TextAlign = ContentAlignment.MiddleRight
        ' Value_StarTemp
        Value_StarTemp.AutoEllipsis = True
        Value_StarTemp.BackColor = Color.Black
        Value_StarTemp.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Value_StarTemp.ForeColor = Color.White
        Value_StarTemp.Location = New Point(202, 460)
        Value_StarTemp.Margin = New Padding(4, 0, 4, 0)
        Value_StarTemp.Name = "Value_StarTemp"
        Value_StarTemp.Size = New Size(197, 20)
        Value_StarTemp.TabIndex = 1515
        Value_StarTemp.TextAlign = ContentAlignment.MiddleRight
        ' TXT_StarAge
        TXT_StarAge.AutoEllipsis = True
        TXT_StarAge.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        TXT_StarAge.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_StarAge.ForeColor = Color.Black
        TXT_StarAge.Location = New Point(5, 565)
        TXT_StarAge.Margin = New Padding(4, 0, 4, 0)
        TXT_StarAge.Name = "TXT_StarAge"
        TXT_StarAge.Size = New Size(197, 20)
        TXT_StarAge.TabIndex = 1506
        TXT_StarAge.Text = "STAR AGE"
        TXT_StarAge.TextAlign = ContentAlignment.MiddleLeft
        ' TXT_StarRotationPeriod
        TXT_StarRotationPeriod.AutoEllipsis = True
        TXT_StarRotationPeriod.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        TXT_StarRotationPeriod.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_StarRotationPeriod.ForeColor = Color.Black
        TXT_StarRotationPeriod.Location = New Point(833, 355)
        TXT_StarRotationPeriod.Margin = New Padding(4, 0, 4, 0)
        TXT_StarRotationPeriod.Name = "TXT_StarRotationPeriod"
        TXT_StarRotationPeriod.Size = New Size(197, 20)
        TXT_StarRotationPeriod.TabIndex = 1505
        TXT_StarRotationPeriod.Text = "ROTATION PERIOD"
        TXT_StarRotationPeriod.TextAlign = ContentAlignment.MiddleLeft
        ' TXT_StarOrbitPeriod
        TXT_StarOrbitPeriod.AutoEllipsis = True
        TXT_StarOrbitPeriod.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        TXT_StarOrbitPeriod.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_StarOrbitPeriod.ForeColor = Color.Black
        TXT_StarOrbitPeriod.Location = New Point(419, 355)
        TXT_StarOrbitPeriod.Margin = New Padding(4, 0, 4, 0)
        TXT_StarOrbitPeriod.Name = "TXT_StarOrbitPeriod"
        TXT_StarOrbitPeriod.Size = New Size(197, 20)
        TXT_StarOrbitPeriod.TabIndex = 1504
        TXT_StarOrbitPeriod.Text = "ORBIT PERIOD"
        TXT_StarOrbitPeriod.TextAlign = ContentAlignment.MiddleLeft
        ' TXT_StarTemp
        TXT_StarTemp.AutoEllipsis = True
        TXT_StarTemp.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        TXT_StarTemp.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_StarTemp.ForeColor = Color.Black
        TXT_StarTemp.Location = New Point(5, 460)
        TXT_StarTemp.Margin = New Padding(4, 0, 4, 0)
        TXT_StarTemp.Name = "TXT_StarTemp"
        TXT_StarTemp.Size = New Size(197, 20)
        TXT_StarTemp.TabIndex = 1500
        TXT_StarTemp.Text = "SURFACE TEMPERATURE"
        TXT_StarTemp.TextAlign = ContentAlignment.MiddleLeft
        ' Value_AbsMagnitude
        Value_AbsMagnitude.AutoEllipsis = True
        Value_AbsMagnitude.BackColor = Color.Black
        Value_AbsMagnitude.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Value_AbsMagnitude.ForeColor = Color.White
        Value_AbsMagnitude.Location = New Point(845, 118)
        Value_AbsMagnitude.Margin = New Padding(4, 0, 4, 0)
        Value_AbsMagnitude.Name = "Value_AbsMagnitude"
        Value_AbsMagnitude.Size = New Size(378, 20)
        Value_AbsMagnitude.TabIndex = 1518
        Value_AbsMagnitude.TextAlign = ContentAlignment.MiddleRight
        ' Value_StarRadius
        Value_StarRadius.AutoEllipsis = True
        Value_StarRadius.BackColor = Color.Black
        Value_StarRadius.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Value_StarRadius.ForeColor = Color.White
        Value_StarRadius.Location = New Point(202, 355)
        Value_StarRadius.Margin = New Padding(4, 0, 4, 0)
        Value_StarRadius.Name = "Value_StarRadius"
        Value_StarRadius.Size = New Size(197, 20)
        Value_StarRadius.TabIndex = 1517
        Value_StarRadius.TextAlign = ContentAlignment.MiddleRight
        ' Value_StarMass
        Value_StarMass.AutoEllipsis = True
        Value_StarMass.BackColor = Color.Black
        Value_StarMass.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Value_StarMass.ForeColor = Color.White
        Value_StarMass.Location = New Point(202, 425)
        Value_StarMass.Margin = New Padding(4, 0, 4, 0)
        Value_StarMass.Name = "Value_StarMass"
        Value_StarMass.Size = New Size(197, 20)
        Value_StarMass.TabIndex = 1516
        Value_StarMass.TextAlign = ContentAlignment.MiddleRight
        ' TXT_AbsMagitude
        TXT_AbsMagitude.AutoEllipsis = True
        TXT_AbsMagitude.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        TXT_AbsMagitude.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_AbsMagitude.ForeColor = Color.Black
        TXT_AbsMagitude.Location = New Point(467, 118)
        TXT_AbsMagitude.Margin = New Padding(4, 0, 4, 0)
        TXT_AbsMagitude.Name = "TXT_AbsMagitude"
        TXT_AbsMagitude.Size = New Size(378, 20)
        TXT_AbsMagitude.TabIndex = 1503
        TXT_AbsMagitude.Text = "ABSOLUTE MAGNITUDE"
        TXT_AbsMagitude.TextAlign = ContentAlignment.MiddleLeft
        ' TXT_StarRadius
        TXT_StarRadius.AutoEllipsis = True
        TXT_StarRadius.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        TXT_StarRadius.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_StarRadius.ForeColor = Color.Black
        TXT_StarRadius.Location = New Point(5, 355)
        TXT_StarRadius.Margin = New Padding(4, 0, 4, 0)
        TXT_StarRadius.Name = "TXT_StarRadius"
        TXT_StarRadius.Size = New Size(197, 20)
        TXT_StarRadius.TabIndex = 1502
        TXT_StarRadius.Text = "SOLAR RADIUS"
        TXT_StarRadius.TextAlign = ContentAlignment.MiddleLeft
        ' TXT_StarMass
        TXT_StarMass.AutoEllipsis = True
        TXT_StarMass.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        TXT_StarMass.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_StarMass.ForeColor = Color.Black
        TXT_StarMass.Location = New Point(4, 425)
        TXT_StarMass.Margin = New Padding(4, 0, 4, 0)
        TXT_StarMass.Name = "TXT_StarMass"
        TXT_StarMass.Size = New Size(197, 20)
        TXT_StarMass.TabIndex = 1501
        TXT_StarMass.Text = "SOLAR MASSES"
        TXT_StarMass.TextAlign = ContentAlignment.MiddleLeft
        ' TXT_StarClass
        TXT_StarClass.AutoEllipsis = True
        TXT_StarClass.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        TXT_StarClass.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_StarClass.ForeColor = Color.Black
        TXT_StarClass.Location = New Point(467, 153)
        TXT_StarClass.Margin = New Padding(4, 0, 4, 0)
        TXT_StarClass.Name = "TXT_StarClass"
        TXT_StarClass.Size = New Size(378, 20)
        TXT_StarClass.TabIndex = 1499
        TXT_StarClass.Text = "STELLAR CLASSIFICATION"
        TXT_StarClass.TextAlign = ContentAlignment.MiddleLeft
        ' Panel_SystemMap
        Panel_SystemMap.BackColor = Color.Black
        Panel_SystemMap.BackgroundImageLayout = ImageLayout.None
        Panel_SystemMap.Controls.Add(BodyLongBar)
        Panel_SystemMap.Controls.Add(SB_SystemX)
        Panel_SystemMap.Controls.Add(TXT_Row8Body1)
        Panel_SystemMap.Controls.Add(Distance9)
        Panel_SystemMap.Controls.Add(TXT_Row8Body6)
        Panel_SystemMap.Controls.Add(Row8Body6)
        Panel_SystemMap.Controls.Add(TXT_Row8Body5)
        Panel_SystemMap.Controls.Add(TXT_Row8Body4)
        Panel_SystemMap.Controls.Add(TXT_Row8Body3)
        Panel_SystemMap.Controls.Add(TXT_Row8Body2)
        Panel_SystemMap.Controls.Add(Row8Body5)
        Panel_SystemMap.Controls.Add(Row8Body4)
        Panel_SystemMap.Controls.Add(Row8Body3)
        Panel_SystemMap.Controls.Add(Row8Body2)
        Panel_SystemMap.Controls.Add(Row8Body1)
        Panel_SystemMap.Controls.Add(BodyBar9)
        Panel_SystemMap.Controls.Add(HExtender_WD3)
        Panel_SystemMap.Controls.Add(SB_SystemY)
        Panel_SystemMap.Controls.Add(TXT_Row7Body1)
        Panel_SystemMap.Controls.Add(Distance8)
        Panel_SystemMap.Controls.Add(TXT_Row7Body6)
        Panel_SystemMap.Controls.Add(Row7Body6)
        Panel_SystemMap.Controls.Add(TXT_Row7Body5)
        Panel_SystemMap.Controls.Add(TXT_Row7Body4)
        Panel_SystemMap.Controls.Add(TXT_Row7Body3)
        Panel_SystemMap.Controls.Add(TXT_Row7Body2)
        Panel_SystemMap.Controls.Add(Row7Body5)
        Panel_SystemMap.Controls.Add(Row7Body4)
        Panel_SystemMap.Controls.Add(Row7Body3)
        Panel_SystemMap.Controls.Add(Row7Body2)
        Panel_SystemMap.Controls.Add(Row7Body1)
        Panel_SystemMap.Controls.Add(BodyBar8)
        Panel_SystemMap.Controls.Add(TXT_Row6Body1)
        Panel_SystemMap.Controls.Add(Distance7)
        Panel_SystemMap.Controls.Add(TXT_Row6Body6)
        Panel_SystemMap.Controls.Add(Row6Body6)
        Panel_SystemMap.Controls.Add(TXT_Row6Body5)
        Panel_SystemMap.Controls.Add(TXT_Row6Body4)
        Panel_SystemMap.Controls.Add(TXT_Row6Body3)
        Panel_SystemMap.Controls.Add(TXT_Row6Body2)
        Panel_SystemMap.Controls.Add(Row6Body5)
        Panel_SystemMap.Controls.Add(Row6Body4)
        Panel_SystemMap.Controls.Add(Row6Body3)
        Panel_SystemMap.Controls.Add(Row6Body2)
        Panel_SystemMap.Controls.Add(Row6Body1)
        Panel_SystemMap.Controls.Add(BodyBar7)
        Panel_SystemMap.Controls.Add(TXT_Row5Body1)
        Panel_SystemMap.Controls.Add(Distance6)
        Panel_SystemMap.Controls.Add(TXT_Row5Body6)
        Panel_SystemMap.Controls.Add(Row5Body6)
        Panel_SystemMap.Controls.Add(TXT_Row5Body5)
        Panel_SystemMap.Controls.Add(TXT_Row5Body4)
        Panel_SystemMap.Controls.Add(TXT_Row5Body3)
        Panel_SystemMap.Controls.Add(TXT_Row5Body2)
        Panel_SystemMap.Controls.Add(Row5Body5)
        Panel_SystemMap.Controls.Add(Row5Body4)
        Panel_SystemMap.Controls.Add(Row5Body3)
        Panel_SystemMap.Controls.Add(Row5Body2)
        Panel_SystemMap.Controls.Add(Row5Body1)
        Panel_SystemMap.Controls.Add(BodyBar6)
        Panel_SystemMap.Controls.Add(TXT_Row4Body1)
        Panel_SystemMap.Controls.Add(Distance5)
        Panel_SystemMap.Controls.Add(TXT_Row4Body6)
        Panel_SystemMap.Controls.Add(Row4Body6)
        Panel_SystemMap.Controls.Add(TXT_Row4Body5)
        Panel_SystemMap.Controls.Add(TXT_Row4Body4)
        Panel_SystemMap.Controls.Add(TXT_Row4Body3)
        Panel_SystemMap.Controls.Add(TXT_Row4Body2)
        Panel_SystemMap.Controls.Add(Row4Body5)
        Panel_SystemMap.Controls.Add(Row4Body4)
        Panel_SystemMap.Controls.Add(Row4Body3)
        Panel_SystemMap.Controls.Add(Row4Body2)
        Panel_SystemMap.Controls.Add(Row4Body1)
        Panel_SystemMap.Controls.Add(BodyBar5)
        Panel_SystemMap.Controls.Add(TXT_Row3Body1)
        Panel_SystemMap.Controls.Add(Distance4)
        Panel_SystemMap.Controls.Add(TXT_Row3Body6)
        Panel_SystemMap.Controls.Add(Row3Body6)
        Panel_SystemMap.Controls.Add(TXT_Row3Body5)
        Panel_SystemMap.Controls.Add(TXT_Row3Body4)
        Panel_SystemMap.Controls.Add(TXT_Row3Body3)
        Panel_SystemMap.Controls.Add(TXT_Row3Body2)
        Panel_SystemMap.Controls.Add(Row3Body5)
        Panel_SystemMap.Controls.Add(Row3Body4)
        Panel_SystemMap.Controls.Add(Row3Body3)
        Panel_SystemMap.Controls.Add(Row3Body2)
        Panel_SystemMap.Controls.Add(Row3Body1)
        Panel_SystemMap.Controls.Add(BodyBar4)
        Panel_SystemMap.Controls.Add(TXT_Row2Body1)
        Panel_SystemMap.Controls.Add(Distance3)
        Panel_SystemMap.Controls.Add(TXT_Row2Body6)
        Panel_SystemMap.Controls.Add(Row2Body6)
        Panel_SystemMap.Controls.Add(TXT_Row2Body5)
        Panel_SystemMap.Controls.Add(TXT_Row2Body4)
        Panel_SystemMap.Controls.Add(TXT_Row2Body3)
        Panel_SystemMap.Controls.Add(TXT_Row2Body2)
        Panel_SystemMap.Controls.Add(Row2Body5)
        Panel_SystemMap.Controls.Add(Row2Body4)
        Panel_SystemMap.Controls.Add(Row2Body3)
        Panel_SystemMap.Controls.Add(Row2Body2)
        Panel_SystemMap.Controls.Add(Row2Body1)
        Panel_SystemMap.Controls.Add(BodyBar3)
        Panel_SystemMap.Controls.Add(TXT_Row1Body1)
        Panel_SystemMap.Controls.Add(Distance2)
        Panel_SystemMap.Controls.Add(TXT_Row1Body6)
        Panel_SystemMap.Controls.Add(Row1Body6)
        Panel_SystemMap.Controls.Add(TXT_Row1Body5)
        Panel_SystemMap.Controls.Add(TXT_Row1Body4)
        Panel_SystemMap.Controls.Add(TXT_Row1Body3)
        Panel_SystemMap.Controls.Add(TXT_Row1Body2)
        Panel_SystemMap.Controls.Add(Row1Body5)
        Panel_SystemMap.Controls.Add(Row1Body4)
        Panel_SystemMap.Controls.Add(Row1Body3)
        Panel_SystemMap.Controls.Add(Row1Body2)
        Panel_SystemMap.Controls.Add(Row1Body1)
        Panel_SystemMap.Controls.Add(TXT_Sun7)
        Panel_SystemMap.Controls.Add(SunPicture7)
        Panel_SystemMap.Controls.Add(TXT_Sun6)
        Panel_SystemMap.Controls.Add(TXT_Sun5)
        Panel_SystemMap.Controls.Add(TXT_Sun4)
        Panel_SystemMap.Controls.Add(TXT_Sun3)
        Panel_SystemMap.Controls.Add(TXT_Sun2)
        Panel_SystemMap.Controls.Add(TXT_Sun1)
        Panel_SystemMap.Controls.Add(SunPicture6)
        Panel_SystemMap.Controls.Add(SunPicture5)
        Panel_SystemMap.Controls.Add(SunPicture4)
        Panel_SystemMap.Controls.Add(SunPicture3)
        Panel_SystemMap.Controls.Add(SunPicture2)
        Panel_SystemMap.Controls.Add(SunPicture1)
        Panel_SystemMap.Controls.Add(Obj_Highlight)
        Panel_SystemMap.Controls.Add(BodyBar2)
        Panel_SystemMap.Controls.Add(VExtender1_WD3)
        Panel_SystemMap.Controls.Add(VExtender8_WD3)
        Panel_SystemMap.Controls.Add(VExtender7_WD3)
        Panel_SystemMap.Controls.Add(VExtender6_WD3)
        Panel_SystemMap.Controls.Add(VExtender5_WD3)
        Panel_SystemMap.Controls.Add(VExtender4_WD3)
        Panel_SystemMap.Controls.Add(VExtender3_WD3)
        Panel_SystemMap.Controls.Add(VExtender2_WD3)
        Panel_SystemMap.ForeColor = Color.White
        Panel_SystemMap.Location = New Point(398, 123)
        Panel_SystemMap.Name = "Panel_SystemMap"
        Panel_SystemMap.Size = New Size(1232, 625)
        Panel_SystemMap.TabIndex = 1693
        ' BodyLongBar
        BodyLongBar.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BodyLongBar.Font = New Font("Sintony", 10F, FontStyle.Bold)
        BodyLongBar.ForeColor = Color.Black
        BodyLongBar.Location = New Point(125, 42)
        BodyLongBar.Margin = New Padding(4, 0, 4, 0)
        BodyLongBar.Name = "BodyLongBar"
        BodyLongBar.Size = New Size(1083, 5)
        BodyLongBar.TabIndex = 1911
        BodyLongBar.TextAlign = ContentAlignment.MiddleCenter
        ' SB_SystemX
        SB_SystemX.LargeChange = 1
        SB_SystemX.Location = New Point(26, 603)
        SB_SystemX.Maximum = 1
        SB_SystemX.Name = "SB_SystemX"
        SB_SystemX.Size = New Size(1184, 14)
        SB_SystemX.TabIndex = 2020
        ' TXT_Row8Body1
        TXT_Row8Body1.AutoEllipsis = True
        TXT_Row8Body1.BackColor = Color.Black
        TXT_Row8Body1.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row8Body1.ForeColor = Color.White
        TXT_Row8Body1.Location = New Point(1085, 85)
        TXT_Row8Body1.Margin = New Padding(4, 0, 4, 0)
        TXT_Row8Body1.Name = "TXT_Row8Body1"
        TXT_Row8Body1.Size = New Size(125, 16)
        TXT_Row8Body1.TabIndex = 2026
        TXT_Row8Body1.Text = "B"
        TXT_Row8Body1.TextAlign = ContentAlignment.MiddleCenter
        ' Distance9
        Distance9.AutoEllipsis = True
        Distance9.BackColor = Color.Black
        Distance9.Font = New Font("Sintony", 10F, FontStyle.Bold)
        Distance9.ForeColor = Color.White
        Distance9.Location = New Point(1085, 23)
        Distance9.Margin = New Padding(4, 0, 4, 0)
        Distance9.Name = "Distance9"
        Distance9.Size = New Size(125, 15)
        Distance9.TabIndex = 2034
        Distance9.Text = "888.888 LS"
        Distance9.TextAlign = ContentAlignment.MiddleCenter
        ' TXT_Row8Body6
        TXT_Row8Body6.AutoEllipsis = True
        TXT_Row8Body6.BackColor = Color.Black
        TXT_Row8Body6.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row8Body6.ForeColor = Color.White
        TXT_Row8Body6.Location = New Point(1085, 510)
        TXT_Row8Body6.Margin = New Padding(4, 0, 4, 0)
        TXT_Row8Body6.Name = "TXT_Row8Body6"
        TXT_Row8Body6.Size = New Size(125, 16)
        TXT_Row8Body6.TabIndex = 2032
        TXT_Row8Body6.Text = "G"
        TXT_Row8Body6.TextAlign = ContentAlignment.MiddleCenter
        ' Row8Body6
        Row8Body6.BackColor = Color.Black
        Row8Body6.BorderStyle = BorderStyle.FixedSingle
        Row8Body6.Cursor = Cursors.Default
        Row8Body6.Location = New Point(1097, 528)
        Row8Body6.Name = "Row8Body6"
        Row8Body6.Size = New Size(100, 56)
        Row8Body6.SizeMode = PictureBoxSizeMode.Zoom
        Row8Body6.TabIndex = 2031
        Row8Body6.TabStop = False
        ' TXT_Row8Body5
        TXT_Row8Body5.AutoEllipsis = True
        TXT_Row8Body5.BackColor = Color.Black
        TXT_Row8Body5.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row8Body5.ForeColor = Color.White
        TXT_Row8Body5.Location = New Point(1085, 425)
        TXT_Row8Body5.Margin = New Padding(4, 0, 4, 0)
        TXT_Row8Body5.Name = "TXT_Row8Body5"
        TXT_Row8Body5.Size = New Size(125, 16)
        TXT_Row8Body5.TabIndex = 2030
        TXT_Row8Body5.Text = "F"
        TXT_Row8Body5.TextAlign = ContentAlignment.MiddleCenter
        ' TXT_Row8Body4
        TXT_Row8Body4.AutoEllipsis = True
        TXT_Row8Body4.BackColor = Color.Black
        TXT_Row8Body4.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row8Body4.ForeColor = Color.White
        TXT_Row8Body4.Location = New Point(1085, 340)
        TXT_Row8Body4.Margin = New Padding(4, 0, 4, 0)
        TXT_Row8Body4.Name = "TXT_Row8Body4"
        TXT_Row8Body4.Size = New Size(125, 16)
        TXT_Row8Body4.TabIndex = 2029
        TXT_Row8Body4.Text = "E"
        TXT_Row8Body4.TextAlign = ContentAlignment.MiddleCenter
        ' TXT_Row8Body3
        TXT_Row8Body3.AutoEllipsis = True
        TXT_Row8Body3.BackColor = Color.Black
        TXT_Row8Body3.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row8Body3.ForeColor = Color.White
        TXT_Row8Body3.Location = New Point(1085, 255)
        TXT_Row8Body3.Margin = New Padding(4, 0, 4, 0)
        TXT_Row8Body3.Name = "TXT_Row8Body3"
        TXT_Row8Body3.Size = New Size(125, 16)
        TXT_Row8Body3.TabIndex = 2028
        TXT_Row8Body3.Text = "D"
        TXT_Row8Body3.TextAlign = ContentAlignment.MiddleCenter
        ' TXT_Row8Body2
        TXT_Row8Body2.AutoEllipsis = True
        TXT_Row8Body2.BackColor = Color.Black
        TXT_Row8Body2.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row8Body2.ForeColor = Color.White
        TXT_Row8Body2.Location = New Point(1085, 170)
        TXT_Row8Body2.Margin = New Padding(4, 0, 4, 0)
        TXT_Row8Body2.Name = "TXT_Row8Body2"
        TXT_Row8Body2.Size = New Size(125, 16)
        TXT_Row8Body2.TabIndex = 2027
        TXT_Row8Body2.Text = "C"
        TXT_Row8Body2.TextAlign = ContentAlignment.MiddleCenter
        ' Row8Body5
        Row8Body5.BackColor = Color.Black
        Row8Body5.BorderStyle = BorderStyle.FixedSingle
        Row8Body5.Cursor = Cursors.Default
        Row8Body5.Location = New Point(1097, 443)
        Row8Body5.Name = "Row8Body5"
        Row8Body5.Size = New Size(100, 56)
        Row8Body5.SizeMode = PictureBoxSizeMode.Zoom
        Row8Body5.TabIndex = 2025
        Row8Body5.TabStop = False
        ' Row8Body4
        Row8Body4.BackColor = Color.Black
        Row8Body4.BorderStyle = BorderStyle.FixedSingle
        Row8Body4.Cursor = Cursors.Default
        Row8Body4.Location = New Point(1097, 358)
        Row8Body4.Name = "Row8Body4"
        Row8Body4.Size = New Size(100, 56)
        Row8Body4.SizeMode = PictureBoxSizeMode.Zoom
        Row8Body4.TabIndex = 2024
        Row8Body4.TabStop = False
        ' Row8Body3
        Row8Body3.BackColor = Color.Black
        Row8Body3.BorderStyle = BorderStyle.FixedSingle
        Row8Body3.Cursor = Cursors.Default
        Row8Body3.Location = New Point(1097, 273)
        Row8Body3.Name = "Row8Body3"
        Row8Body3.Size = New Size(100, 56)
        Row8Body3.SizeMode = PictureBoxSizeMode.Zoom
        Row8Body3.TabIndex = 2023
        Row8Body3.TabStop = False
        ' Row8Body2
        Row8Body2.BackColor = Color.Black
        Row8Body2.BorderStyle = BorderStyle.FixedSingle
        Row8Body2.Cursor = Cursors.Default
        Row8Body2.Location = New Point(1097, 188)
        Row8Body2.Name = "Row8Body2"
        Row8Body2.Size = New Size(100, 56)
        Row8Body2.SizeMode = PictureBoxSizeMode.Zoom
        Row8Body2.TabIndex = 2022
        Row8Body2.TabStop = False
        ' Row8Body1
        Row8Body1.BackColor = Color.Black
        Row8Body1.BorderStyle = BorderStyle.FixedSingle
        Row8Body1.Cursor = Cursors.Default
        Row8Body1.Location = New Point(1097, 103)
        Row8Body1.Name = "Row8Body1"
        Row8Body1.Size = New Size(100, 56)
        Row8Body1.SizeMode = PictureBoxSizeMode.Zoom
        Row8Body1.TabIndex = 2021
        Row8Body1.TabStop = False
        ' BodyBar9
        BodyBar9.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BodyBar9.Font = New Font("Sintony", 10F, FontStyle.Bold)
        BodyBar9.ForeColor = Color.Black
        BodyBar9.Location = New Point(1144, 46)
        BodyBar9.Margin = New Padding(4, 0, 4, 0)
        BodyBar9.Name = "BodyBar9"
        BodyBar9.Size = New Size(6, 550)
        BodyBar9.TabIndex = 2033
        BodyBar9.TextAlign = ContentAlignment.MiddleCenter
        ' HExtender_WD3
        HExtender_WD3.BackColor = Color.Black
        HExtender_WD3.Font = New Font("Wingdings 3", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(2))
        HExtender_WD3.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        HExtender_WD3.Location = New Point(1199, 31)
        HExtender_WD3.Name = "HExtender_WD3"
        HExtender_WD3.Size = New Size(27, 27)
        HExtender_WD3.TabIndex = 1694
        HExtender_WD3.Text = "u"
        HExtender_WD3.TextAlign = ContentAlignment.MiddleCenter
        ' SB_SystemY
        SB_SystemY.LargeChange = 1
        SB_SystemY.Location = New Point(1212, 104)
        SB_SystemY.Name = "SB_SystemY"
        SB_SystemY.Size = New Size(14, 492)
        SB_SystemY.TabIndex = 2019
        ' TXT_Row7Body1
        TXT_Row7Body1.AutoEllipsis = True
        TXT_Row7Body1.BackColor = Color.Black
        TXT_Row7Body1.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row7Body1.ForeColor = Color.White
        TXT_Row7Body1.Location = New Point(952, 85)
        TXT_Row7Body1.Margin = New Padding(4, 0, 4, 0)
        TXT_Row7Body1.Name = "TXT_Row7Body1"
        TXT_Row7Body1.Size = New Size(125, 16)
        TXT_Row7Body1.TabIndex = 2010
        TXT_Row7Body1.Text = "B"
        TXT_Row7Body1.TextAlign = ContentAlignment.MiddleCenter
        ' Distance8
        Distance8.AutoEllipsis = True
        Distance8.BackColor = Color.Black
        Distance8.Font = New Font("Sintony", 10F, FontStyle.Bold)
        Distance8.ForeColor = Color.White
        Distance8.Location = New Point(952, 23)
        Distance8.Margin = New Padding(4, 0, 4, 0)
        Distance8.Name = "Distance8"
        Distance8.Size = New Size(125, 15)
        Distance8.TabIndex = 2018
        Distance8.Text = "888.888 LS"
        Distance8.TextAlign = ContentAlignment.MiddleCenter
        ' TXT_Row7Body6
        TXT_Row7Body6.AutoEllipsis = True
        TXT_Row7Body6.BackColor = Color.Black
        TXT_Row7Body6.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row7Body6.ForeColor = Color.White
        TXT_Row7Body6.Location = New Point(952, 510)
        TXT_Row7Body6.Margin = New Padding(4, 0, 4, 0)
        TXT_Row7Body6.Name = "TXT_Row7Body6"
        TXT_Row7Body6.Size = New Size(125, 16)
        TXT_Row7Body6.TabIndex = 2016
        TXT_Row7Body6.Text = "G"
        TXT_Row7Body6.TextAlign = ContentAlignment.MiddleCenter
        ' Row7Body6
        Row7Body6.BackColor = Color.Black
        Row7Body6.BorderStyle = BorderStyle.FixedSingle
        Row7Body6.Cursor = Cursors.Default
        Row7Body6.Location = New Point(964, 528)
        Row7Body6.Name = "Row7Body6"
        Row7Body6.Size = New Size(100, 56)
        Row7Body6.SizeMode = PictureBoxSizeMode.Zoom
        Row7Body6.TabIndex = 2015
        Row7Body6.TabStop = False
        ' TXT_Row7Body5
        TXT_Row7Body5.AutoEllipsis = True
        TXT_Row7Body5.BackColor = Color.Black
        TXT_Row7Body5.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row7Body5.ForeColor = Color.White
        TXT_Row7Body5.Location = New Point(952, 425)
        TXT_Row7Body5.Margin = New Padding(4, 0, 4, 0)
        TXT_Row7Body5.Name = "TXT_Row7Body5"
        TXT_Row7Body5.Size = New Size(125, 16)
        TXT_Row7Body5.TabIndex = 2014
        TXT_Row7Body5.Text = "F"
        TXT_Row7Body5.TextAlign = ContentAlignment.MiddleCenter
        ' TXT_Row7Body4
        TXT_Row7Body4.AutoEllipsis = True
        TXT_Row7Body4.BackColor = Color.Black
        TXT_Row7Body4.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row7Body4.ForeColor = Color.White
        TXT_Row7Body4.Location = New Point(952, 340)
        TXT_Row7Body4.Margin = New Padding(4, 0, 4, 0)
        TXT_Row7Body4.Name = "TXT_Row7Body4"
        TXT_Row7Body4.Size = New Size(125, 16)
        TXT_Row7Body4.TabIndex = 2013
        TXT_Row7Body4.Text = "E"
        TXT_Row7Body4.TextAlign = ContentAlignment.MiddleCenter
        ' TXT_Row7Body3
        TXT_Row7Body3.AutoEllipsis = True
        TXT_Row7Body3.BackColor = Color.Black
        TXT_Row7Body3.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row7Body3.ForeColor = Color.White
        TXT_Row7Body3.Location = New Point(952, 255)
        TXT_Row7Body3.Margin = New Padding(4, 0, 4, 0)
        TXT_Row7Body3.Name = "TXT_Row7Body3"
        TXT_Row7Body3.Size = New Size(125, 16)
        TXT_Row7Body3.TabIndex = 2012
        TXT_Row7Body3.Text = "D"
        TXT_Row7Body3.TextAlign = ContentAlignment.MiddleCenter
        ' TXT_Row7Body2
        TXT_Row7Body2.AutoEllipsis = True
        TXT_Row7Body2.BackColor = Color.Black
        TXT_Row7Body2.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row7Body2.ForeColor = Color.White
        TXT_Row7Body2.Location = New Point(952, 170)
        TXT_Row7Body2.Margin = New Padding(4, 0, 4, 0)
        TXT_Row7Body2.Name = "TXT_Row7Body2"
        TXT_Row7Body2.Size = New Size(125, 16)
        TXT_Row7Body2.TabIndex = 2011
        TXT_Row7Body2.Text = "C"
        TXT_Row7Body2.TextAlign = ContentAlignment.MiddleCenter
        ' Row7Body5
        Row7Body5.BackColor = Color.Black
        Row7Body5.BorderStyle = BorderStyle.FixedSingle
        Row7Body5.Cursor = Cursors.Default
        Row7Body5.Location = New Point(964, 443)
        Row7Body5.Name = "Row7Body5"
        Row7Body5.Size = New Size(100, 56)
        Row7Body5.SizeMode = PictureBoxSizeMode.Zoom
        Row7Body5.TabIndex = 2009
        Row7Body5.TabStop = False
        ' Row7Body4
        Row7Body4.BackColor = Color.Black
        Row7Body4.BorderStyle = BorderStyle.FixedSingle
        Row7Body4.Cursor = Cursors.Default
        Row7Body4.Location = New Point(964, 358)
        Row7Body4.Name = "Row7Body4"
        Row7Body4.Size = New Size(100, 56)
        Row7Body4.SizeMode = PictureBoxSizeMode.Zoom
        Row7Body4.TabIndex = 2008
        Row7Body4.TabStop = False
        ' Row7Body3
        Row7Body3.BackColor = Color.Black
        Row7Body3.BorderStyle = BorderStyle.FixedSingle
        Row7Body3.Cursor = Cursors.Default
        Row7Body3.Location = New Point(964, 273)
        Row7Body3.Name = "Row7Body3"
        Row7Body3.Size = New Size(100, 56)
        Row7Body3.SizeMode = PictureBoxSizeMode.Zoom
        Row7Body3.TabIndex = 2007
        Row7Body3.TabStop = False
        ' Row7Body2
        Row7Body2.BackColor = Color.Black
        Row7Body2.BorderStyle = BorderStyle.FixedSingle
        Row7Body2.Cursor = Cursors.Default
        Row7Body2.Location = New Point(964, 188)
        Row7Body2.Name = "Row7Body2"
        Row7Body2.Size = New Size(100, 56)
        Row7Body2.SizeMode = PictureBoxSizeMode.Zoom
        Row7Body2.TabIndex = 2006
        Row7Body2.TabStop = False
        ' Row7Body1
        Row7Body1.BackColor = Color.Black
        Row7Body1.BorderStyle = BorderStyle.FixedSingle
        Row7Body1.Cursor = Cursors.Default
        Row7Body1.Location = New Point(964, 103)
        Row7Body1.Name = "Row7Body1"
        Row7Body1.Size = New Size(100, 56)
        Row7Body1.SizeMode = PictureBoxSizeMode.Zoom
        Row7Body1.TabIndex = 2005
        Row7Body1.TabStop = False
        ' BodyBar8
        BodyBar8.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BodyBar8.Font = New Font("Sintony", 10F, FontStyle.Bold)
        BodyBar8.ForeColor = Color.Black
        BodyBar8.Location = New Point(1011, 46)
        BodyBar8.Margin = New Padding(4, 0, 4, 0)
        BodyBar8.Name = "BodyBar8"
        BodyBar8.Size = New Size(6, 550)
        BodyBar8.TabIndex = 2017
        BodyBar8.TextAlign = ContentAlignment.MiddleCenter
        ' TXT_Row6Body1
        TXT_Row6Body1.AutoEllipsis = True
        TXT_Row6Body1.BackColor = Color.Black
        TXT_Row6Body1.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row6Body1.ForeColor = Color.White
        TXT_Row6Body1.Location = New Point(819, 85)
        TXT_Row6Body1.Margin = New Padding(4, 0, 4, 0)
        TXT_Row6Body1.Name = "TXT_Row6Body1"
        TXT_Row6Body1.Size = New Size(125, 16)
        TXT_Row6Body1.TabIndex = 1996
        TXT_Row6Body1.Text = "B"
        TXT_Row6Body1.TextAlign = ContentAlignment.MiddleCenter
        ' Distance7
        Distance7.AutoEllipsis = True
        Distance7.BackColor = Color.Black
        Distance7.Font = New Font("Sintony", 10F, FontStyle.Bold)
        Distance7.ForeColor = Color.White
        Distance7.Location = New Point(819, 23)
        Distance7.Margin = New Padding(4, 0, 4, 0)
        Distance7.Name = "Distance7"
        Distance7.Size = New Size(125, 15)
        Distance7.TabIndex = 2004
        Distance7.Text = "888.888 LS"
        Distance7.TextAlign = ContentAlignment.MiddleCenter
        ' TXT_Row6Body6
        TXT_Row6Body6.AutoEllipsis = True
        TXT_Row6Body6.BackColor = Color.Black
        TXT_Row6Body6.Font = New Font("Sintony", 10F, FontStyle.Bold)
        TXT_Row6Body6.ForeColor = Color.White
        TXT_Row6Body6.Location = New Point(819, 510)
        TXT_Row6Body6.Margin = New Padding(4, 0, 4, 0)
        TXT_Row6Body6.Name = "TXT_Row6Body6"
        TXT_Row6Body6.Size = New Size(125, 16)
        TXT_Row6Body6.TabIndex = 2002
        TXT_Row6Body6.Text = "G"
        TXT_Row6Body6.TextAlign = ContentAlignment.MiddleCenter
        ' Row6Body6
        Row6Body6.BackColor = Color.Black
        Row6Body6.BorderStyle = BorderStyle.FixedSingle
        Row6Body6.Cursor = Cursors.Default
        Row6Body6.Location = New Point(831, 528)
        Row6Body6.Name = "Row6Body6"
        Row6Body6.Size = New Size(100, 56)
        Row6Body6.SizeMode = PictureBoxSizeMode.Zoom
        Row6Body6.TabIndex = 2001
        Row6Body6.TabStop = False
        ' TXT_Row6Body5
        TXT_Row6Body5.AutoEllipsis = True
        TXT_Row6Body5.BackColor = Color.Black
    End Sub

End Class
