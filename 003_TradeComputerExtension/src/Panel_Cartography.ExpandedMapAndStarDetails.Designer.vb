Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'Obj_Highlight
        '
        Me.Obj_Highlight.Name = "Obj_Highlight"
        Me.Obj_Highlight.Size = New System.Drawing.Size(104, 60)
        Me.Obj_Highlight.TabIndex = 1912
        Me.Obj_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BodyBar2
        '
        Me.BodyBar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BodyBar2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BodyBar2.ForeColor = System.Drawing.Color.Black
        Me.BodyBar2.Location = New System.Drawing.Point(213, 46)
        Me.BodyBar2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BodyBar2.Name = "BodyBar2"
        Me.BodyBar2.Size = New System.Drawing.Size(6, 546)
        Me.BodyBar2.TabIndex = 1933
        Me.BodyBar2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VExtender1_WD3
        '
        Me.VExtender1_WD3.BackColor = System.Drawing.Color.Black
        Me.VExtender1_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VExtender1_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VExtender1_WD3.Location = New System.Drawing.Point(203, 582)
        Me.VExtender1_WD3.Name = "VExtender1_WD3"
        Me.VExtender1_WD3.Size = New System.Drawing.Size(27, 27)
        Me.VExtender1_WD3.TabIndex = 2035
        Me.VExtender1_WD3.Text = "q"
        Me.VExtender1_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VExtender8_WD3
        '
        Me.VExtender8_WD3.BackColor = System.Drawing.Color.Black
        Me.VExtender8_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VExtender8_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VExtender8_WD3.Location = New System.Drawing.Point(1134, 582)
        Me.VExtender8_WD3.Name = "VExtender8_WD3"
        Me.VExtender8_WD3.Size = New System.Drawing.Size(27, 27)
        Me.VExtender8_WD3.TabIndex = 2042
        Me.VExtender8_WD3.Text = "q"
        Me.VExtender8_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VExtender7_WD3
        '
        Me.VExtender7_WD3.BackColor = System.Drawing.Color.Black
        Me.VExtender7_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VExtender7_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VExtender7_WD3.Location = New System.Drawing.Point(1001, 582)
        Me.VExtender7_WD3.Name = "VExtender7_WD3"
        Me.VExtender7_WD3.Size = New System.Drawing.Size(27, 27)
        Me.VExtender7_WD3.TabIndex = 2041
        Me.VExtender7_WD3.Text = "q"
        Me.VExtender7_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VExtender6_WD3
        '
        Me.VExtender6_WD3.BackColor = System.Drawing.Color.Black
        Me.VExtender6_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VExtender6_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VExtender6_WD3.Location = New System.Drawing.Point(868, 582)
        Me.VExtender6_WD3.Name = "VExtender6_WD3"
        Me.VExtender6_WD3.Size = New System.Drawing.Size(27, 27)
        Me.VExtender6_WD3.TabIndex = 2040
        Me.VExtender6_WD3.Text = "q"
        Me.VExtender6_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VExtender5_WD3
        '
        Me.VExtender5_WD3.BackColor = System.Drawing.Color.Black
        Me.VExtender5_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VExtender5_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VExtender5_WD3.Location = New System.Drawing.Point(735, 582)
        Me.VExtender5_WD3.Name = "VExtender5_WD3"
        Me.VExtender5_WD3.Size = New System.Drawing.Size(27, 27)
        Me.VExtender5_WD3.TabIndex = 2039
        Me.VExtender5_WD3.Text = "q"
        Me.VExtender5_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VExtender4_WD3
        '
        Me.VExtender4_WD3.BackColor = System.Drawing.Color.Black
        Me.VExtender4_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VExtender4_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VExtender4_WD3.Location = New System.Drawing.Point(602, 582)
        Me.VExtender4_WD3.Name = "VExtender4_WD3"
        Me.VExtender4_WD3.Size = New System.Drawing.Size(27, 27)
        Me.VExtender4_WD3.TabIndex = 2038
        Me.VExtender4_WD3.Text = "q"
        Me.VExtender4_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VExtender3_WD3
        '
        Me.VExtender3_WD3.BackColor = System.Drawing.Color.Black
        Me.VExtender3_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VExtender3_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VExtender3_WD3.Location = New System.Drawing.Point(469, 582)
        Me.VExtender3_WD3.Name = "VExtender3_WD3"
        Me.VExtender3_WD3.Size = New System.Drawing.Size(27, 27)
        Me.VExtender3_WD3.TabIndex = 2037
        Me.VExtender3_WD3.Text = "q"
        Me.VExtender3_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VExtender2_WD3
        '
        Me.VExtender2_WD3.BackColor = System.Drawing.Color.Black
        Me.VExtender2_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VExtender2_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VExtender2_WD3.Location = New System.Drawing.Point(336, 582)
        Me.VExtender2_WD3.Name = "VExtender2_WD3"
        Me.VExtender2_WD3.Size = New System.Drawing.Size(27, 27)
        Me.VExtender2_WD3.TabIndex = 2036
        Me.VExtender2_WD3.Text = "q"
        Me.VExtender2_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_ExploreDataValue
        '
        Me.TXT_ExploreDataValue.BackColor = System.Drawing.Color.Black
        Me.TXT_ExploreDataValue.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ExploreDataValue.ForeColor = System.Drawing.Color.White
        Me.TXT_ExploreDataValue.Location = New System.Drawing.Point(1196, 74)
        Me.TXT_ExploreDataValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ExploreDataValue.Name = "TXT_ExploreDataValue"
        Me.TXT_ExploreDataValue.Size = New System.Drawing.Size(428, 29)
        Me.TXT_ExploreDataValue.TabIndex = 1694
        Me.TXT_ExploreDataValue.Text = "CURRENT DATA VALUE: XXX.XXX.XXX CR."
        Me.TXT_ExploreDataValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_ScanProtocol
        '
        Me.BTN_ScanProtocol.AutoEllipsis = True
        Me.BTN_ScanProtocol.BackColor = System.Drawing.Color.Black
        Me.BTN_ScanProtocol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ScanProtocol.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ScanProtocol.ForeColor = System.Drawing.Color.White
        Me.BTN_ScanProtocol.Location = New System.Drawing.Point(642, 74)
        Me.BTN_ScanProtocol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ScanProtocol.Name = "BTN_ScanProtocol"
        Me.BTN_ScanProtocol.Size = New System.Drawing.Size(240, 29)
        Me.BTN_ScanProtocol.TabIndex = 1695
        Me.BTN_ScanProtocol.Text = "SCAN PROTOCOL"
        Me.BTN_ScanProtocol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_SystemMap_Expanded
        '
        Me.Panel_SystemMap_Expanded.AutoScroll = True
        Me.Panel_SystemMap_Expanded.BackColor = System.Drawing.Color.Black
        Me.Panel_SystemMap_Expanded.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_SystemMap_Expanded.ForeColor = System.Drawing.Color.White
        Me.Panel_SystemMap_Expanded.Location = New System.Drawing.Point(398, 123)
        Me.Panel_SystemMap_Expanded.Name = "Panel_SystemMap_Expanded"
        Me.Panel_SystemMap_Expanded.Size = New System.Drawing.Size(1232, 760)
        Me.Panel_SystemMap_Expanded.TabIndex = 1696
        Me.Panel_SystemMap_Expanded.Visible = False
        '
        'DistanceLS19
        '
        Me.DistanceLS19.AutoEllipsis = True
        Me.DistanceLS19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS19.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS19.Location = New System.Drawing.Point(254, 534)
        Me.DistanceLS19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS19.Name = "DistanceLS19"
        Me.DistanceLS19.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS19.TabIndex = 1803
        Me.DistanceLS19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName19
        '
        Me.BeltName19.AutoEllipsis = True
        Me.BeltName19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName19.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName19.Location = New System.Drawing.Point(20, 534)
        Me.BeltName19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName19.Name = "BeltName19"
        Me.BeltName19.Size = New System.Drawing.Size(252, 18)
        Me.BeltName19.TabIndex = 1802
        Me.BeltName19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS18
        '
        Me.DistanceLS18.AutoEllipsis = True
        Me.DistanceLS18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS18.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS18.Location = New System.Drawing.Point(254, 508)
        Me.DistanceLS18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS18.Name = "DistanceLS18"
        Me.DistanceLS18.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS18.TabIndex = 1801
        Me.DistanceLS18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName18
        '
        Me.BeltName18.AutoEllipsis = True
        Me.BeltName18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName18.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName18.Location = New System.Drawing.Point(20, 508)
        Me.BeltName18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName18.Name = "BeltName18"
        Me.BeltName18.Size = New System.Drawing.Size(252, 18)
        Me.BeltName18.TabIndex = 1800
        Me.BeltName18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS17
        '
        Me.DistanceLS17.AutoEllipsis = True
        Me.DistanceLS17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS17.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS17.Location = New System.Drawing.Point(254, 482)
        Me.DistanceLS17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS17.Name = "DistanceLS17"
        Me.DistanceLS17.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS17.TabIndex = 1799
        Me.DistanceLS17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName17
        '
        Me.BeltName17.AutoEllipsis = True
        Me.BeltName17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName17.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName17.Location = New System.Drawing.Point(20, 482)
        Me.BeltName17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName17.Name = "BeltName17"
        Me.BeltName17.Size = New System.Drawing.Size(252, 18)
        Me.BeltName17.TabIndex = 1798
        Me.BeltName17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS16
        '
        Me.DistanceLS16.AutoEllipsis = True
        Me.DistanceLS16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS16.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS16.Location = New System.Drawing.Point(254, 456)
        Me.DistanceLS16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS16.Name = "DistanceLS16"
        Me.DistanceLS16.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS16.TabIndex = 1797
        Me.DistanceLS16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName16
        '
        Me.BeltName16.AutoEllipsis = True
        Me.BeltName16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName16.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName16.Location = New System.Drawing.Point(20, 456)
        Me.BeltName16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName16.Name = "BeltName16"
        Me.BeltName16.Size = New System.Drawing.Size(252, 18)
        Me.BeltName16.TabIndex = 1796
        Me.BeltName16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS15
        '
        Me.DistanceLS15.AutoEllipsis = True
        Me.DistanceLS15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS15.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS15.Location = New System.Drawing.Point(254, 430)
        Me.DistanceLS15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS15.Name = "DistanceLS15"
        Me.DistanceLS15.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS15.TabIndex = 1795
        Me.DistanceLS15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName15
        '
        Me.BeltName15.AutoEllipsis = True
        Me.BeltName15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName15.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName15.Location = New System.Drawing.Point(20, 430)
        Me.BeltName15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName15.Name = "BeltName15"
        Me.BeltName15.Size = New System.Drawing.Size(252, 18)
        Me.BeltName15.TabIndex = 1794
        Me.BeltName15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS14
        '
        Me.DistanceLS14.AutoEllipsis = True
        Me.DistanceLS14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS14.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS14.Location = New System.Drawing.Point(254, 404)
        Me.DistanceLS14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS14.Name = "DistanceLS14"
        Me.DistanceLS14.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS14.TabIndex = 1793
        Me.DistanceLS14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName14
        '
        Me.BeltName14.AutoEllipsis = True
        Me.BeltName14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName14.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName14.Location = New System.Drawing.Point(20, 404)
        Me.BeltName14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName14.Name = "BeltName14"
        Me.BeltName14.Size = New System.Drawing.Size(252, 18)
        Me.BeltName14.TabIndex = 1792
        Me.BeltName14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS13
        '
        Me.DistanceLS13.AutoEllipsis = True
        Me.DistanceLS13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS13.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS13.Location = New System.Drawing.Point(254, 378)
        Me.DistanceLS13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS13.Name = "DistanceLS13"
        Me.DistanceLS13.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS13.TabIndex = 1791
        Me.DistanceLS13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName13
        '
        Me.BeltName13.AutoEllipsis = True
        Me.BeltName13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName13.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName13.Location = New System.Drawing.Point(20, 378)
        Me.BeltName13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName13.Name = "BeltName13"
        Me.BeltName13.Size = New System.Drawing.Size(252, 18)
        Me.BeltName13.TabIndex = 1790
        Me.BeltName13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS12
        '
        Me.DistanceLS12.AutoEllipsis = True
        Me.DistanceLS12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS12.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS12.Location = New System.Drawing.Point(254, 352)
        Me.DistanceLS12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS12.Name = "DistanceLS12"
        Me.DistanceLS12.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS12.TabIndex = 1789
        Me.DistanceLS12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName12
        '
        Me.BeltName12.AutoEllipsis = True
        Me.BeltName12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName12.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName12.Location = New System.Drawing.Point(20, 352)
        Me.BeltName12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName12.Name = "BeltName12"
        Me.BeltName12.Size = New System.Drawing.Size(252, 18)
        Me.BeltName12.TabIndex = 1788
        Me.BeltName12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS11
        '
        Me.DistanceLS11.AutoEllipsis = True
        Me.DistanceLS11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS11.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS11.Location = New System.Drawing.Point(254, 326)
        Me.DistanceLS11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS11.Name = "DistanceLS11"
        Me.DistanceLS11.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS11.TabIndex = 1787
        Me.DistanceLS11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName11
        '
        Me.BeltName11.AutoEllipsis = True
        Me.BeltName11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName11.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName11.Location = New System.Drawing.Point(20, 326)
        Me.BeltName11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName11.Name = "BeltName11"
        Me.BeltName11.Size = New System.Drawing.Size(252, 18)
        Me.BeltName11.TabIndex = 1786
        Me.BeltName11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS10
        '
        Me.DistanceLS10.AutoEllipsis = True
        Me.DistanceLS10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS10.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS10.Location = New System.Drawing.Point(254, 300)
        Me.DistanceLS10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS10.Name = "DistanceLS10"
        Me.DistanceLS10.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS10.TabIndex = 1785
        Me.DistanceLS10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName10
        '
        Me.BeltName10.AutoEllipsis = True
        Me.BeltName10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName10.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName10.Location = New System.Drawing.Point(20, 300)
        Me.BeltName10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName10.Name = "BeltName10"
        Me.BeltName10.Size = New System.Drawing.Size(252, 18)
        Me.BeltName10.TabIndex = 1784
        Me.BeltName10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS9
        '
        Me.DistanceLS9.AutoEllipsis = True
        Me.DistanceLS9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS9.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS9.Location = New System.Drawing.Point(254, 274)
        Me.DistanceLS9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS9.Name = "DistanceLS9"
        Me.DistanceLS9.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS9.TabIndex = 1783
        Me.DistanceLS9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName9
        '
        Me.BeltName9.AutoEllipsis = True
        Me.BeltName9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName9.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName9.Location = New System.Drawing.Point(20, 274)
        Me.BeltName9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName9.Name = "BeltName9"
        Me.BeltName9.Size = New System.Drawing.Size(252, 18)
        Me.BeltName9.TabIndex = 1782
        Me.BeltName9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS8
        '
        Me.DistanceLS8.AutoEllipsis = True
        Me.DistanceLS8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS8.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS8.Location = New System.Drawing.Point(254, 248)
        Me.DistanceLS8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS8.Name = "DistanceLS8"
        Me.DistanceLS8.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS8.TabIndex = 1781
        Me.DistanceLS8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName8
        '
        Me.BeltName8.AutoEllipsis = True
        Me.BeltName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName8.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName8.Location = New System.Drawing.Point(20, 248)
        Me.BeltName8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName8.Name = "BeltName8"
        Me.BeltName8.Size = New System.Drawing.Size(252, 18)
        Me.BeltName8.TabIndex = 1780
        Me.BeltName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS7
        '
        Me.DistanceLS7.AutoEllipsis = True
        Me.DistanceLS7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS7.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS7.Location = New System.Drawing.Point(254, 222)
        Me.DistanceLS7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS7.Name = "DistanceLS7"
        Me.DistanceLS7.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS7.TabIndex = 1779
        Me.DistanceLS7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName7
        '
        Me.BeltName7.AutoEllipsis = True
        Me.BeltName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName7.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName7.Location = New System.Drawing.Point(20, 222)
        Me.BeltName7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName7.Name = "BeltName7"
        Me.BeltName7.Size = New System.Drawing.Size(252, 18)
        Me.BeltName7.TabIndex = 1778
        Me.BeltName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS6
        '
        Me.DistanceLS6.AutoEllipsis = True
        Me.DistanceLS6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS6.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS6.Location = New System.Drawing.Point(254, 196)
        Me.DistanceLS6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS6.Name = "DistanceLS6"
        Me.DistanceLS6.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS6.TabIndex = 1777
        Me.DistanceLS6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName6
        '
        Me.BeltName6.AutoEllipsis = True
        Me.BeltName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName6.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName6.Location = New System.Drawing.Point(20, 196)
        Me.BeltName6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName6.Name = "BeltName6"
        Me.BeltName6.Size = New System.Drawing.Size(252, 18)
        Me.BeltName6.TabIndex = 1776
        Me.BeltName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS5
        '
        Me.DistanceLS5.AutoEllipsis = True
        Me.DistanceLS5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS5.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS5.Location = New System.Drawing.Point(254, 170)
        Me.DistanceLS5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS5.Name = "DistanceLS5"
        Me.DistanceLS5.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS5.TabIndex = 1775
        Me.DistanceLS5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName5
        '
        Me.BeltName5.AutoEllipsis = True
        Me.BeltName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName5.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName5.Location = New System.Drawing.Point(20, 170)
        Me.BeltName5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName5.Name = "BeltName5"
        Me.BeltName5.Size = New System.Drawing.Size(252, 18)
        Me.BeltName5.TabIndex = 1774
        Me.BeltName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS4
        '
        Me.DistanceLS4.AutoEllipsis = True
        Me.DistanceLS4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS4.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS4.Location = New System.Drawing.Point(254, 144)
        Me.DistanceLS4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS4.Name = "DistanceLS4"
        Me.DistanceLS4.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS4.TabIndex = 1773
        Me.DistanceLS4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName4
        '
        Me.BeltName4.AutoEllipsis = True
        Me.BeltName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName4.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName4.Location = New System.Drawing.Point(20, 144)
        Me.BeltName4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName4.Name = "BeltName4"
        Me.BeltName4.Size = New System.Drawing.Size(252, 18)
        Me.BeltName4.TabIndex = 1772
        Me.BeltName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS3
        '
        Me.DistanceLS3.AutoEllipsis = True
        Me.DistanceLS3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS3.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS3.Location = New System.Drawing.Point(254, 118)
        Me.DistanceLS3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS3.Name = "DistanceLS3"
        Me.DistanceLS3.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS3.TabIndex = 1771
        Me.DistanceLS3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName3
        '
        Me.BeltName3.AutoEllipsis = True
        Me.BeltName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName3.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName3.Location = New System.Drawing.Point(20, 118)
        Me.BeltName3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName3.Name = "BeltName3"
        Me.BeltName3.Size = New System.Drawing.Size(252, 18)
        Me.BeltName3.TabIndex = 1770
        Me.BeltName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS2
        '
        Me.DistanceLS2.AutoEllipsis = True
        Me.DistanceLS2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS2.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS2.Location = New System.Drawing.Point(254, 92)
        Me.DistanceLS2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS2.Name = "DistanceLS2"
        Me.DistanceLS2.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS2.TabIndex = 1769
        Me.DistanceLS2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName2
        '
        Me.BeltName2.AutoEllipsis = True
        Me.BeltName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName2.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName2.Location = New System.Drawing.Point(20, 92)
        Me.BeltName2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName2.Name = "BeltName2"
        Me.BeltName2.Size = New System.Drawing.Size(252, 18)
        Me.BeltName2.TabIndex = 1768
        Me.BeltName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceLS1
        '
        Me.DistanceLS1.AutoEllipsis = True
        Me.DistanceLS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DistanceLS1.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceLS1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DistanceLS1.Location = New System.Drawing.Point(254, 66)
        Me.DistanceLS1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DistanceLS1.Name = "DistanceLS1"
        Me.DistanceLS1.Size = New System.Drawing.Size(102, 18)
        Me.DistanceLS1.TabIndex = 1767
        Me.DistanceLS1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BeltName1
        '
        Me.BeltName1.AutoEllipsis = True
        Me.BeltName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BeltName1.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeltName1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeltName1.Location = New System.Drawing.Point(20, 66)
        Me.BeltName1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeltName1.Name = "BeltName1"
        Me.BeltName1.Size = New System.Drawing.Size(252, 18)
        Me.BeltName1.TabIndex = 1766
        Me.BeltName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_StarDetails
        '
        Me.Panel_StarDetails.BackColor = System.Drawing.Color.Black
        Me.Panel_StarDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_StarDetails.Controls.Add(Me.Label71)
        Me.Panel_StarDetails.Controls.Add(Me.Value_DistanceCore)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_DistanceCore)
        Me.Panel_StarDetails.Controls.Add(Me.TB_StarRings)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_RingLine)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_Ring)
        Me.Panel_StarDetails.Controls.Add(Me.Label70)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarRecorded)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarRecorded)
        Me.Panel_StarDetails.Controls.Add(Me.Label67)
        Me.Panel_StarDetails.Controls.Add(Me.Value_DistanceLS)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarDistanceLS)
        Me.Panel_StarDetails.Controls.Add(Me.Label25)
        Me.Panel_StarDetails.Controls.Add(Me.Value_Coordinates)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_Coordinates)
        Me.Panel_StarDetails.Controls.Add(Me.Label66)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarDistanceSol)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarDistanceSol)
        Me.Panel_StarDetails.Controls.Add(Me.Label63)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarTilt)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarTilt)
        Me.Panel_StarDetails.Controls.Add(Me.Label60)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarPeriapsis)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarPeriapsis)
        Me.Panel_StarDetails.Controls.Add(Me.Label57)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarInclination)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarInclination)
        Me.Panel_StarDetails.Controls.Add(Me.Label54)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarEccentricity)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarEccentricity)
        Me.Panel_StarDetails.Controls.Add(Me.Label51)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarAxis)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarAxis)
        Me.Panel_StarDetails.Controls.Add(Me.Label50)
        Me.Panel_StarDetails.Controls.Add(Me.Label49)
        Me.Panel_StarDetails.Controls.Add(Me.Label48)
        Me.Panel_StarDetails.Controls.Add(Me.Label47)
        Me.Panel_StarDetails.Controls.Add(Me.Label44)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarGravity)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarGravity)
        Me.Panel_StarDetails.Controls.Add(Me.Label41)
        Me.Panel_StarDetails.Controls.Add(Me.Value_Density)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarDensity)
        Me.Panel_StarDetails.Controls.Add(Me.Label38)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarVolume)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarVolume)
        Me.Panel_StarDetails.Controls.Add(Me.BTN_StarSetDestination)
        Me.Panel_StarDetails.Controls.Add(Me.BTN_StarImageData)
        Me.Panel_StarDetails.Controls.Add(Me.Label34)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarRotation)
        Me.Panel_StarDetails.Controls.Add(Me.Label29)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarOrbital)
        Me.Panel_StarDetails.Controls.Add(Me.Label27)
        Me.Panel_StarDetails.Controls.Add(Me.Label26)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarPhysical)
        Me.Panel_StarDetails.Controls.Add(Me.Value_Luminosity)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_Luminosity)
        Me.Panel_StarDetails.Controls.Add(Me.Label24)
        Me.Panel_StarDetails.Controls.Add(Me.Label23)
        Me.Panel_StarDetails.Controls.Add(Me.Label22)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarClass)
        Me.Panel_StarDetails.Controls.Add(Me.Label20)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarRotationPeriod)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarSystem)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarOrbit)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarAge)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarRotationPeriod)
        Me.Panel_StarDetails.Controls.Add(Me.PIC_Star)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarOrbitPeriod)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarName)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarAge)
        Me.Panel_StarDetails.Controls.Add(Me.Label13)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarClass)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarTemp)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarMass)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarMass)
        Me.Panel_StarDetails.Controls.Add(Me.Value_StarRadius)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarRadius)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_StarTemp)
        Me.Panel_StarDetails.Controls.Add(Me.Value_AbsMagnitude)
        Me.Panel_StarDetails.Controls.Add(Me.TXT_AbsMagitude)
        Me.Panel_StarDetails.ForeColor = System.Drawing.Color.White
        Me.Panel_StarDetails.Location = New System.Drawing.Point(398, 270)
        Me.Panel_StarDetails.Name = "Panel_StarDetails"
        Me.Panel_StarDetails.Size = New System.Drawing.Size(1232, 613)
        Me.Panel_StarDetails.TabIndex = 2163
        '
        'Label71
        '
        Me.Label71.AutoEllipsis = True
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label71.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(419, 585)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(394, 1)
        Me.Label71.TabIndex = 2221
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DistanceCore
        '
        Me.Value_DistanceCore.AutoEllipsis = True
        Me.Value_DistanceCore.BackColor = System.Drawing.Color.Black
        Me.Value_DistanceCore.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistanceCore.ForeColor = System.Drawing.Color.White
        Me.Value_DistanceCore.Location = New System.Drawing.Point(616, 565)
        Me.Value_DistanceCore.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_DistanceCore.Name = "Value_DistanceCore"
        Me.Value_DistanceCore.Size = New System.Drawing.Size(197, 20)
        Me.Value_DistanceCore.TabIndex = 2220
        Me.Value_DistanceCore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_DistanceCore
        '
        Me.TXT_DistanceCore.AutoEllipsis = True
        Me.TXT_DistanceCore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_DistanceCore.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DistanceCore.ForeColor = System.Drawing.Color.Black
        Me.TXT_DistanceCore.Location = New System.Drawing.Point(419, 565)
        Me.TXT_DistanceCore.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_DistanceCore.Name = "TXT_DistanceCore"
        Me.TXT_DistanceCore.Size = New System.Drawing.Size(197, 20)
        Me.TXT_DistanceCore.TabIndex = 2219
        Me.TXT_DistanceCore.Text = "DISTANCE TO GAL. CORE"
        Me.TXT_DistanceCore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_RingLine
        '
        Me.TXT_RingLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_RingLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RingLine.ForeColor = System.Drawing.Color.Black
        Me.TXT_RingLine.Location = New System.Drawing.Point(833, 458)
        Me.TXT_RingLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_RingLine.Name = "TXT_RingLine"
        Me.TXT_RingLine.Size = New System.Drawing.Size(394, 2)
        Me.TXT_RingLine.TabIndex = 2218
        Me.TXT_RingLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Ring
        '
        Me.TXT_Ring.BackColor = System.Drawing.Color.Black
        Me.TXT_Ring.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Ring.ForeColor = System.Drawing.Color.White
        Me.TXT_Ring.Location = New System.Drawing.Point(833, 426)
        Me.TXT_Ring.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Ring.Name = "TXT_Ring"
        Me.TXT_Ring.Size = New System.Drawing.Size(394, 34)
        Me.TXT_Ring.TabIndex = 2217
        Me.TXT_Ring.Text = "RING CHARACTERISTICS"
        Me.TXT_Ring.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.AutoEllipsis = True
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label70.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(467, 278)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(756, 1)
        Me.Label70.TabIndex = 2216
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarRecorded
        '
        Me.Value_StarRecorded.AutoEllipsis = True
        Me.Value_StarRecorded.BackColor = System.Drawing.Color.Black
        Me.Value_StarRecorded.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarRecorded.ForeColor = System.Drawing.Color.White
        Me.Value_StarRecorded.Location = New System.Drawing.Point(845, 258)
        Me.Value_StarRecorded.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_StarRecorded.Name = "Value_StarRecorded"
        Me.Value_StarRecorded.Size = New System.Drawing.Size(378, 20)
        Me.Value_StarRecorded.TabIndex = 2215
        Me.Value_StarRecorded.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_StarRecorded
        '
        Me.TXT_StarRecorded.AutoEllipsis = True
        Me.TXT_StarRecorded.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarRecorded.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarRecorded.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarRecorded.Location = New System.Drawing.Point(467, 258)
        Me.TXT_StarRecorded.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarRecorded.Name = "TXT_StarRecorded"
        Me.TXT_StarRecorded.Size = New System.Drawing.Size(378, 20)
        Me.TXT_StarRecorded.TabIndex = 2214
        Me.TXT_StarRecorded.Text = "STAR RECORDED"
        Me.TXT_StarRecorded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.AutoEllipsis = True
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label67.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(467, 243)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(756, 1)
        Me.Label67.TabIndex = 2213
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DistanceLS
        '
        Me.Value_DistanceLS.AutoEllipsis = True
        Me.Value_DistanceLS.BackColor = System.Drawing.Color.Black
        Me.Value_DistanceLS.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistanceLS.ForeColor = System.Drawing.Color.White
        Me.Value_DistanceLS.Location = New System.Drawing.Point(845, 223)
        Me.Value_DistanceLS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_DistanceLS.Name = "Value_DistanceLS"
        Me.Value_DistanceLS.Size = New System.Drawing.Size(378, 20)
        Me.Value_DistanceLS.TabIndex = 2212
        Me.Value_DistanceLS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_StarDistanceLS
        '
        Me.TXT_StarDistanceLS.AutoEllipsis = True
        Me.TXT_StarDistanceLS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarDistanceLS.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarDistanceLS.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarDistanceLS.Location = New System.Drawing.Point(467, 223)
        Me.TXT_StarDistanceLS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarDistanceLS.Name = "TXT_StarDistanceLS"
        Me.TXT_StarDistanceLS.Size = New System.Drawing.Size(378, 20)
        Me.TXT_StarDistanceLS.TabIndex = 2211
        Me.TXT_StarDistanceLS.Text = "DISTANCE FROM ARRIVAL POINT"
        Me.TXT_StarDistanceLS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoEllipsis = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(467, 208)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(756, 1)
        Me.Label25.TabIndex = 2210
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Coordinates
        '
        Me.Value_Coordinates.AutoEllipsis = True
        Me.Value_Coordinates.BackColor = System.Drawing.Color.Black
        Me.Value_Coordinates.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Coordinates.ForeColor = System.Drawing.Color.White
        Me.Value_Coordinates.Location = New System.Drawing.Point(845, 188)
        Me.Value_Coordinates.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Coordinates.Name = "Value_Coordinates"
        Me.Value_Coordinates.Size = New System.Drawing.Size(378, 20)
        Me.Value_Coordinates.TabIndex = 2209
        Me.Value_Coordinates.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Coordinates
        '
        Me.TXT_Coordinates.AutoEllipsis = True
        Me.TXT_Coordinates.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Coordinates.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Coordinates.ForeColor = System.Drawing.Color.Black
        Me.TXT_Coordinates.Location = New System.Drawing.Point(467, 188)
        Me.TXT_Coordinates.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Coordinates.Name = "TXT_Coordinates"
        Me.TXT_Coordinates.Size = New System.Drawing.Size(378, 20)
        Me.TXT_Coordinates.TabIndex = 2208
        Me.TXT_Coordinates.Text = "STAR SYSTEM COORDINATES"
        Me.TXT_Coordinates.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.AutoEllipsis = True
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label66.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(419, 550)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(394, 1)
        Me.Label66.TabIndex = 2207
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarDistanceSol
        '
        Me.Value_StarDistanceSol.AutoEllipsis = True
        Me.Value_StarDistanceSol.BackColor = System.Drawing.Color.Black
        Me.Value_StarDistanceSol.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarDistanceSol.ForeColor = System.Drawing.Color.White
        Me.Value_StarDistanceSol.Location = New System.Drawing.Point(616, 530)
        Me.Value_StarDistanceSol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_StarDistanceSol.Name = "Value_StarDistanceSol"
        Me.Value_StarDistanceSol.Size = New System.Drawing.Size(197, 20)
        Me.Value_StarDistanceSol.TabIndex = 2206
        Me.Value_StarDistanceSol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_StarDistanceSol
        '
        Me.TXT_StarDistanceSol.AutoEllipsis = True
        Me.TXT_StarDistanceSol.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarDistanceSol.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarDistanceSol.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarDistanceSol.Location = New System.Drawing.Point(419, 530)
        Me.TXT_StarDistanceSol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarDistanceSol.Name = "TXT_StarDistanceSol"
        Me.TXT_StarDistanceSol.Size = New System.Drawing.Size(197, 20)
        Me.TXT_StarDistanceSol.TabIndex = 2205
        Me.TXT_StarDistanceSol.Text = "DISTANCE TO SOL"
        Me.TXT_StarDistanceSol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.AutoEllipsis = True
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label63.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(833, 410)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(394, 1)
        Me.Label63.TabIndex = 2204
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarTilt
        '
        Me.Value_StarTilt.AutoEllipsis = True
        Me.Value_StarTilt.BackColor = System.Drawing.Color.Black
        Me.Value_StarTilt.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarTilt.ForeColor = System.Drawing.Color.White
        Me.Value_StarTilt.Location = New System.Drawing.Point(1030, 390)
        Me.Value_StarTilt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_StarTilt.Name = "Value_StarTilt"
        Me.Value_StarTilt.Size = New System.Drawing.Size(197, 20)
        Me.Value_StarTilt.TabIndex = 2203
        Me.Value_StarTilt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_StarTilt
        '
        Me.TXT_StarTilt.AutoEllipsis = True
        Me.TXT_StarTilt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarTilt.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarTilt.ForeColor = System.Drawing.Color.Black
        Me.TXT_StarTilt.Location = New System.Drawing.Point(833, 390)
        Me.TXT_StarTilt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarTilt.Name = "TXT_StarTilt"
    End Sub

End Class
