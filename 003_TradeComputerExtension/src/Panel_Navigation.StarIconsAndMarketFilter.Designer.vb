Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Navigation))
        Me.SS_Locs1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Locs1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Locs1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Locs1.Location = New System.Drawing.Point(650, 47)
        Me.SS_Locs1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Locs1.Name = "SS_Locs1"
        Me.SS_Locs1.Size = New System.Drawing.Size(40, 20)
        Me.SS_Locs1.TabIndex = 2168
        Me.SS_Locs1.Text = "99"
        Me.SS_Locs1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_PIC_All11
        '
        Me.SS_PIC_All11.BackColor = System.Drawing.Color.Black
        Me.SS_PIC_All11.Location = New System.Drawing.Point(7, 307)
        Me.SS_PIC_All11.Name = "SS_PIC_All11"
        Me.SS_PIC_All11.Size = New System.Drawing.Size(20, 20)
        Me.SS_PIC_All11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SS_PIC_All11.TabIndex = 2155
        Me.SS_PIC_All11.TabStop = False
        '
        'SS_Economy11
        '
        Me.SS_Economy11.AutoEllipsis = True
        Me.SS_Economy11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Economy11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Economy11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Economy11.Location = New System.Drawing.Point(900, 307)
        Me.SS_Economy11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Economy11.Name = "SS_Economy11"
        Me.SS_Economy11.Size = New System.Drawing.Size(106, 20)
        Me.SS_Economy11.TabIndex = 2154
        Me.SS_Economy11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_FState11
        '
        Me.SS_FState11.AutoEllipsis = True
        Me.SS_FState11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_FState11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_FState11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_FState11.Location = New System.Drawing.Point(786, 307)
        Me.SS_FState11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_FState11.Name = "SS_FState11"
        Me.SS_FState11.Size = New System.Drawing.Size(106, 20)
        Me.SS_FState11.TabIndex = 2153
        Me.SS_FState11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Security11
        '
        Me.SS_Security11.AutoEllipsis = True
        Me.SS_Security11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Security11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Security11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Security11.Location = New System.Drawing.Point(696, 307)
        Me.SS_Security11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Security11.Name = "SS_Security11"
        Me.SS_Security11.Size = New System.Drawing.Size(82, 20)
        Me.SS_Security11.TabIndex = 2152
        Me.SS_Security11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Population11
        '
        Me.SS_Population11.AutoEllipsis = True
        Me.SS_Population11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Population11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Population11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Population11.Location = New System.Drawing.Point(553, 307)
        Me.SS_Population11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Population11.Name = "SS_Population11"
        Me.SS_Population11.Size = New System.Drawing.Size(90, 20)
        Me.SS_Population11.TabIndex = 2151
        Me.SS_Population11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Visits11
        '
        Me.SS_Visits11.AutoEllipsis = True
        Me.SS_Visits11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Visits11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Visits11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Visits11.Location = New System.Drawing.Point(1014, 307)
        Me.SS_Visits11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Visits11.Name = "SS_Visits11"
        Me.SS_Visits11.Size = New System.Drawing.Size(53, 20)
        Me.SS_Visits11.TabIndex = 2149
        Me.SS_Visits11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Distance11
        '
        Me.SS_Distance11.AutoEllipsis = True
        Me.SS_Distance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Distance11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Distance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Distance11.Location = New System.Drawing.Point(1075, 307)
        Me.SS_Distance11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Distance11.Name = "SS_Distance11"
        Me.SS_Distance11.Size = New System.Drawing.Size(78, 20)
        Me.SS_Distance11.TabIndex = 2148
        Me.SS_Distance11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SS_Explore11
        '
        Me.SS_Explore11.AutoEllipsis = True
        Me.SS_Explore11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Explore11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Explore11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Explore11.Location = New System.Drawing.Point(319, 307)
        Me.SS_Explore11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Explore11.Name = "SS_Explore11"
        Me.SS_Explore11.Size = New System.Drawing.Size(98, 20)
        Me.SS_Explore11.TabIndex = 2147
        Me.SS_Explore11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_StarClass11
        '
        Me.SS_StarClass11.AutoEllipsis = True
        Me.SS_StarClass11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarClass11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarClass11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarClass11.Location = New System.Drawing.Point(425, 307)
        Me.SS_StarClass11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarClass11.Name = "SS_StarClass11"
        Me.SS_StarClass11.Size = New System.Drawing.Size(120, 20)
        Me.SS_StarClass11.TabIndex = 2146
        Me.SS_StarClass11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_StarName11
        '
        Me.SS_StarName11.AutoEllipsis = True
        Me.SS_StarName11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarName11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarName11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarName11.Location = New System.Drawing.Point(34, 307)
        Me.SS_StarName11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarName11.Name = "SS_StarName11"
        Me.SS_StarName11.Size = New System.Drawing.Size(277, 20)
        Me.SS_StarName11.TabIndex = 2145
        Me.SS_StarName11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_PIC_All10
        '
        Me.SS_PIC_All10.BackColor = System.Drawing.Color.Black
        Me.SS_PIC_All10.Location = New System.Drawing.Point(7, 281)
        Me.SS_PIC_All10.Name = "SS_PIC_All10"
        Me.SS_PIC_All10.Size = New System.Drawing.Size(20, 20)
        Me.SS_PIC_All10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SS_PIC_All10.TabIndex = 2144
        Me.SS_PIC_All10.TabStop = False
        '
        'SS_PIC_All9
        '
        Me.SS_PIC_All9.BackColor = System.Drawing.Color.Black
        Me.SS_PIC_All9.Location = New System.Drawing.Point(7, 255)
        Me.SS_PIC_All9.Name = "SS_PIC_All9"
        Me.SS_PIC_All9.Size = New System.Drawing.Size(20, 20)
        Me.SS_PIC_All9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SS_PIC_All9.TabIndex = 2143
        Me.SS_PIC_All9.TabStop = False
        '
        'SS_PIC_All8
        '
        Me.SS_PIC_All8.BackColor = System.Drawing.Color.Black
        Me.SS_PIC_All8.Location = New System.Drawing.Point(7, 229)
        Me.SS_PIC_All8.Name = "SS_PIC_All8"
        Me.SS_PIC_All8.Size = New System.Drawing.Size(20, 20)
        Me.SS_PIC_All8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SS_PIC_All8.TabIndex = 2102
        Me.SS_PIC_All8.TabStop = False
        '
        'SS_PIC_All7
        '
        Me.SS_PIC_All7.BackColor = System.Drawing.Color.Black
        Me.SS_PIC_All7.Location = New System.Drawing.Point(7, 203)
        Me.SS_PIC_All7.Name = "SS_PIC_All7"
        Me.SS_PIC_All7.Size = New System.Drawing.Size(20, 20)
        Me.SS_PIC_All7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SS_PIC_All7.TabIndex = 2101
        Me.SS_PIC_All7.TabStop = False
        '
        'SS_PIC_All6
        '
        Me.SS_PIC_All6.BackColor = System.Drawing.Color.Black
        Me.SS_PIC_All6.Location = New System.Drawing.Point(7, 177)
        Me.SS_PIC_All6.Name = "SS_PIC_All6"
        Me.SS_PIC_All6.Size = New System.Drawing.Size(20, 20)
        Me.SS_PIC_All6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SS_PIC_All6.TabIndex = 2100
        Me.SS_PIC_All6.TabStop = False
        '
        'SS_PIC_All5
        '
        Me.SS_PIC_All5.BackColor = System.Drawing.Color.Black
        Me.SS_PIC_All5.Location = New System.Drawing.Point(7, 151)
        Me.SS_PIC_All5.Name = "SS_PIC_All5"
        Me.SS_PIC_All5.Size = New System.Drawing.Size(20, 20)
        Me.SS_PIC_All5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SS_PIC_All5.TabIndex = 2099
        Me.SS_PIC_All5.TabStop = False
        '
        'SS_PIC_All4
        '
        Me.SS_PIC_All4.BackColor = System.Drawing.Color.Black
        Me.SS_PIC_All4.Location = New System.Drawing.Point(7, 125)
        Me.SS_PIC_All4.Name = "SS_PIC_All4"
        Me.SS_PIC_All4.Size = New System.Drawing.Size(20, 20)
        Me.SS_PIC_All4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SS_PIC_All4.TabIndex = 2098
        Me.SS_PIC_All4.TabStop = False
        '
        'SS_PIC_All3
        '
        Me.SS_PIC_All3.BackColor = System.Drawing.Color.Black
        Me.SS_PIC_All3.Location = New System.Drawing.Point(7, 99)
        Me.SS_PIC_All3.Name = "SS_PIC_All3"
        Me.SS_PIC_All3.Size = New System.Drawing.Size(20, 20)
        Me.SS_PIC_All3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SS_PIC_All3.TabIndex = 2097
        Me.SS_PIC_All3.TabStop = False
        '
        'SS_PIC_All2
        '
        Me.SS_PIC_All2.BackColor = System.Drawing.Color.Black
        Me.SS_PIC_All2.Location = New System.Drawing.Point(7, 73)
        Me.SS_PIC_All2.Name = "SS_PIC_All2"
        Me.SS_PIC_All2.Size = New System.Drawing.Size(20, 20)
        Me.SS_PIC_All2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SS_PIC_All2.TabIndex = 2096
        Me.SS_PIC_All2.TabStop = False
        '
        'SS_PIC_All1
        '
        Me.SS_PIC_All1.BackColor = System.Drawing.Color.Black
        Me.SS_PIC_All1.Image = My.Resources.Resources.ICO_Minus_off
        Me.SS_PIC_All1.Location = New System.Drawing.Point(7, 47)
        Me.SS_PIC_All1.Name = "SS_PIC_All1"
        Me.SS_PIC_All1.Size = New System.Drawing.Size(20, 20)
        Me.SS_PIC_All1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SS_PIC_All1.TabIndex = 2095
        Me.SS_PIC_All1.TabStop = False
        '
        'SS_PIC_Allegiance
        '
        Me.SS_PIC_Allegiance.Image = My.Resources.Resources.Factions_off
        Me.SS_PIC_Allegiance.Location = New System.Drawing.Point(7, 18)
        Me.SS_PIC_Allegiance.Name = "SS_PIC_Allegiance"
        Me.SS_PIC_Allegiance.Size = New System.Drawing.Size(18, 18)
        Me.SS_PIC_Allegiance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SS_PIC_Allegiance.TabIndex = 2094
        Me.SS_PIC_Allegiance.TabStop = False
        '
        'BTN_FilterSystems
        '
        Me.BTN_FilterSystems.BackColor = System.Drawing.Color.Black
        Me.BTN_FilterSystems.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_FilterSystems.Image = My.Resources.Resources.searchiconred
        Me.BTN_FilterSystems.Location = New System.Drawing.Point(1159, 16)
        Me.BTN_FilterSystems.Name = "BTN_FilterSystems"
        Me.BTN_FilterSystems.Size = New System.Drawing.Size(22, 22)
        Me.BTN_FilterSystems.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_FilterSystems.TabIndex = 2083
        Me.BTN_FilterSystems.TabStop = False
        '
        'SS_Back11
        '
        Me.SS_Back11.AutoEllipsis = True
        Me.SS_Back11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Back11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Back11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Back11.Location = New System.Drawing.Point(34, 307)
        Me.SS_Back11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Back11.Name = "SS_Back11"
        Me.SS_Back11.Size = New System.Drawing.Size(1119, 20)
        Me.SS_Back11.TabIndex = 2166
        Me.SS_Back11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Back10
        '
        Me.SS_Back10.AutoEllipsis = True
        Me.SS_Back10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Back10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Back10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Back10.Location = New System.Drawing.Point(34, 281)
        Me.SS_Back10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Back10.Name = "SS_Back10"
        Me.SS_Back10.Size = New System.Drawing.Size(1119, 20)
        Me.SS_Back10.TabIndex = 2165
        Me.SS_Back10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Back9
        '
        Me.SS_Back9.AutoEllipsis = True
        Me.SS_Back9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Back9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Back9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Back9.Location = New System.Drawing.Point(34, 255)
        Me.SS_Back9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Back9.Name = "SS_Back9"
        Me.SS_Back9.Size = New System.Drawing.Size(1119, 20)
        Me.SS_Back9.TabIndex = 2164
        Me.SS_Back9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Back8
        '
        Me.SS_Back8.AutoEllipsis = True
        Me.SS_Back8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Back8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Back8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Back8.Location = New System.Drawing.Point(34, 229)
        Me.SS_Back8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Back8.Name = "SS_Back8"
        Me.SS_Back8.Size = New System.Drawing.Size(1119, 20)
        Me.SS_Back8.TabIndex = 2163
        Me.SS_Back8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Back7
        '
        Me.SS_Back7.AutoEllipsis = True
        Me.SS_Back7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Back7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Back7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Back7.Location = New System.Drawing.Point(34, 203)
        Me.SS_Back7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Back7.Name = "SS_Back7"
        Me.SS_Back7.Size = New System.Drawing.Size(1119, 20)
        Me.SS_Back7.TabIndex = 2162
        Me.SS_Back7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Back6
        '
        Me.SS_Back6.AutoEllipsis = True
        Me.SS_Back6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Back6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Back6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Back6.Location = New System.Drawing.Point(34, 177)
        Me.SS_Back6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Back6.Name = "SS_Back6"
        Me.SS_Back6.Size = New System.Drawing.Size(1119, 20)
        Me.SS_Back6.TabIndex = 2161
        Me.SS_Back6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Back5
        '
        Me.SS_Back5.AutoEllipsis = True
        Me.SS_Back5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Back5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Back5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Back5.Location = New System.Drawing.Point(34, 151)
        Me.SS_Back5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Back5.Name = "SS_Back5"
        Me.SS_Back5.Size = New System.Drawing.Size(1119, 20)
        Me.SS_Back5.TabIndex = 2160
        Me.SS_Back5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Back4
        '
        Me.SS_Back4.AutoEllipsis = True
        Me.SS_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Back4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Back4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Back4.Location = New System.Drawing.Point(34, 125)
        Me.SS_Back4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Back4.Name = "SS_Back4"
        Me.SS_Back4.Size = New System.Drawing.Size(1119, 20)
        Me.SS_Back4.TabIndex = 2159
        Me.SS_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Back3
        '
        Me.SS_Back3.AutoEllipsis = True
        Me.SS_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Back3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Back3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Back3.Location = New System.Drawing.Point(34, 99)
        Me.SS_Back3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Back3.Name = "SS_Back3"
        Me.SS_Back3.Size = New System.Drawing.Size(1119, 20)
        Me.SS_Back3.TabIndex = 2158
        Me.SS_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Back2
        '
        Me.SS_Back2.AutoEllipsis = True
        Me.SS_Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Back2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Back2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Back2.Location = New System.Drawing.Point(34, 73)
        Me.SS_Back2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Back2.Name = "SS_Back2"
        Me.SS_Back2.Size = New System.Drawing.Size(1119, 20)
        Me.SS_Back2.TabIndex = 2157
        Me.SS_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Back1
        '
        Me.SS_Back1.AutoEllipsis = True
        Me.SS_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Back1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Back1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Back1.Location = New System.Drawing.Point(34, 47)
        Me.SS_Back1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Back1.Name = "SS_Back1"
        Me.SS_Back1.Size = New System.Drawing.Size(1119, 20)
        Me.SS_Back1.TabIndex = 2156
        Me.SS_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureNavigation
        '
        Me.PictureNavigation.BackColor = System.Drawing.Color.Black
        Me.PictureNavigation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureNavigation.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureNavigation.Location = New System.Drawing.Point(12, 33)
        Me.PictureNavigation.Name = "PictureNavigation"
        Me.PictureNavigation.Size = New System.Drawing.Size(128, 72)
        Me.PictureNavigation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureNavigation.TabIndex = 1462
        Me.PictureNavigation.TabStop = False
        '
        'FRM_FilterMarkets
        '
        Me.FRM_FilterMarkets.BackColor = System.Drawing.Color.Black
        Me.FRM_FilterMarkets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_FilterMarkets.Controls.Add(Me.BTN_TM_ClearFilter)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_JumpRangeOnly)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_VisitedOnly)
        Me.FRM_FilterMarkets.Controls.Add(Me.CBX_TMF_VisitedOnly)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_HasNote)
        Me.FRM_FilterMarkets.Controls.Add(Me.CBX_TMF_HasNote)
        Me.FRM_FilterMarkets.Controls.Add(Me.PIC_TMF_Standby)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_JumpRange)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_JumpRange)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_TradeRange)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_TradeRange)
        Me.FRM_FilterMarkets.Controls.Add(Me.LB_FilterMarkets)
        Me.FRM_FilterMarkets.Controls.Add(Me.BTN_TMF_JumpDec_WD3)
        Me.FRM_FilterMarkets.Controls.Add(Me.BTN_TMF_JumpInc_WD3)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_JumpRangeOnly)
        Me.FRM_FilterMarkets.Controls.Add(Me.CBX_TMF_JumpRangeOnly)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_HasHangar)
        Me.FRM_FilterMarkets.Controls.Add(Me.CBX_TMF_HasHangar)
        Me.FRM_FilterMarkets.Controls.Add(Me.Clear_TMF_Note_WD0)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label44)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label45)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_Note)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_Note)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label52)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label55)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label56)
        Me.FRM_FilterMarkets.Controls.Add(Me.Clear_TMF_Update_WD0)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_Update)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_Update)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label62)
        Me.FRM_FilterMarkets.Controls.Add(Me.Clear_TMF_Allegiance_WD0)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_Allegiance)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_Allegiance)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label72)
        Me.FRM_FilterMarkets.Controls.Add(Me.Clear_TMF_DistanceLS_WD0)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_DistanceLS)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_DistanceLS)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label76)
        Me.FRM_FilterMarkets.Controls.Add(Me.Clear_TMF_Service_WD0)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_Service)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_Service)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label80)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label81)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_HasRare)
        Me.FRM_FilterMarkets.Controls.Add(Me.CBX_TMF_HasRare)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label84)
        Me.FRM_FilterMarkets.Controls.Add(Me.Clear_TMF_Economy_WD0)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_Economy)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_Economy)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label88)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label89)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label90)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label91)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label92)
        Me.FRM_FilterMarkets.Controls.Add(Me.Clear_TMF_FactionState_WD0)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_FactionState)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_FactionState)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label96)
        Me.FRM_FilterMarkets.Controls.Add(Me.Clear_TMF_FactionName_WD0)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_FactionName)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_FactionName)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label100)
        Me.FRM_FilterMarkets.Controls.Add(Me.Clear_TMF_StationType_WD0)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_StationType)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_StationType)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label104)
        Me.FRM_FilterMarkets.Controls.Add(Me.Clear_TMF_StarName_WD0)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_StarName)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_StarName)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label108)
        Me.FRM_FilterMarkets.Controls.Add(Me.TB_FilterMarkets)
        Me.FRM_FilterMarkets.Controls.Add(Me.Clear_TMF_MarketName_WD0)
        Me.FRM_FilterMarkets.Controls.Add(Me.Value_TMF_MarketName)
        Me.FRM_FilterMarkets.Controls.Add(Me.TXT_TMF_MarketName)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label112)
        Me.FRM_FilterMarkets.Controls.Add(Me.Label113)
        Me.FRM_FilterMarkets.Location = New System.Drawing.Point(12, 550)
        Me.FRM_FilterMarkets.Name = "FRM_FilterMarkets"
        Me.FRM_FilterMarkets.Size = New System.Drawing.Size(1188, 316)
        Me.FRM_FilterMarkets.TabIndex = 1465
        Me.FRM_FilterMarkets.Visible = False
        '
        'BTN_TM_ClearFilter
        '
        Me.BTN_TM_ClearFilter.BackColor = System.Drawing.Color.Black
        Me.BTN_TM_ClearFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_TM_ClearFilter.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_TM_ClearFilter.ForeColor = System.Drawing.Color.White
        Me.BTN_TM_ClearFilter.Location = New System.Drawing.Point(824, 286)
        Me.BTN_TM_ClearFilter.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_TM_ClearFilter.Name = "BTN_TM_ClearFilter"
        Me.BTN_TM_ClearFilter.Size = New System.Drawing.Size(342, 20)
        Me.BTN_TM_ClearFilter.TabIndex = 1465
        Me.BTN_TM_ClearFilter.Text = "CLEAR ALL FILTER"
        Me.BTN_TM_ClearFilter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TMF_JumpRangeOnly
        '
        Me.Value_TMF_JumpRangeOnly.BackColor = System.Drawing.Color.Black
        Me.Value_TMF_JumpRangeOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_TMF_JumpRangeOnly.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TMF_JumpRangeOnly.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_TMF_JumpRangeOnly.Location = New System.Drawing.Point(1092, 160)
        Me.Value_TMF_JumpRangeOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TMF_JumpRangeOnly.Name = "Value_TMF_JumpRangeOnly"
        Me.Value_TMF_JumpRangeOnly.Size = New System.Drawing.Size(51, 20)
        Me.Value_TMF_JumpRangeOnly.TabIndex = 2151
        Me.Value_TMF_JumpRangeOnly.Text = "1x"
        Me.Value_TMF_JumpRangeOnly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_TMF_VisitedOnly
        '
        Me.TXT_TMF_VisitedOnly.AutoEllipsis = True
        Me.TXT_TMF_VisitedOnly.BackColor = System.Drawing.Color.Black
        Me.TXT_TMF_VisitedOnly.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TMF_VisitedOnly.ForeColor = System.Drawing.Color.White
        Me.TXT_TMF_VisitedOnly.Location = New System.Drawing.Point(846, 127)
        Me.TXT_TMF_VisitedOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TMF_VisitedOnly.Name = "TXT_TMF_VisitedOnly"
        Me.TXT_TMF_VisitedOnly.Size = New System.Drawing.Size(335, 23)
        Me.TXT_TMF_VisitedOnly.TabIndex = 2163
        Me.TXT_TMF_VisitedOnly.Text = "ONLY VISITED STATIONS"
        Me.TXT_TMF_VisitedOnly.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_TMF_VisitedOnly
        '
        Me.CBX_TMF_VisitedOnly.BackColor = System.Drawing.Color.Black
        Me.CBX_TMF_VisitedOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_TMF_VisitedOnly.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_TMF_VisitedOnly.ForeColor = System.Drawing.Color.Black
        Me.CBX_TMF_VisitedOnly.Location = New System.Drawing.Point(824, 130)
        Me.CBX_TMF_VisitedOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_TMF_VisitedOnly.Name = "CBX_TMF_VisitedOnly"
        Me.CBX_TMF_VisitedOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_TMF_VisitedOnly.Size = New System.Drawing.Size(14, 14)
        Me.CBX_TMF_VisitedOnly.TabIndex = 2164
        Me.CBX_TMF_VisitedOnly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_TMF_HasNote
        '
        Me.TXT_TMF_HasNote.AutoEllipsis = True
        Me.TXT_TMF_HasNote.BackColor = System.Drawing.Color.Black
        Me.TXT_TMF_HasNote.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TMF_HasNote.ForeColor = System.Drawing.Color.White
        Me.TXT_TMF_HasNote.Location = New System.Drawing.Point(846, 95)
        Me.TXT_TMF_HasNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TMF_HasNote.Name = "TXT_TMF_HasNote"
        Me.TXT_TMF_HasNote.Size = New System.Drawing.Size(335, 23)
        Me.TXT_TMF_HasNote.TabIndex = 2159
        Me.TXT_TMF_HasNote.Text = "HAS STORED NOTES"
        Me.TXT_TMF_HasNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_TMF_HasNote
        '
        Me.CBX_TMF_HasNote.BackColor = System.Drawing.Color.Black
        Me.CBX_TMF_HasNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_TMF_HasNote.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_TMF_HasNote.ForeColor = System.Drawing.Color.Black
        Me.CBX_TMF_HasNote.Location = New System.Drawing.Point(824, 98)
        Me.CBX_TMF_HasNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_TMF_HasNote.Name = "CBX_TMF_HasNote"
        Me.CBX_TMF_HasNote.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_TMF_HasNote.Size = New System.Drawing.Size(14, 14)
        Me.CBX_TMF_HasNote.TabIndex = 2160
        Me.CBX_TMF_HasNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_TMF_Standby
        '
        Me.PIC_TMF_Standby.BackColor = System.Drawing.Color.Black
        Me.PIC_TMF_Standby.Image = CType(resources.GetObject("PIC_TMF_Standby.Image"), System.Drawing.Image)
        Me.PIC_TMF_Standby.Location = New System.Drawing.Point(1153, 8)
        Me.PIC_TMF_Standby.Name = "PIC_TMF_Standby"
        Me.PIC_TMF_Standby.Size = New System.Drawing.Size(30, 30)
        Me.PIC_TMF_Standby.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_TMF_Standby.TabIndex = 2158
        Me.PIC_TMF_Standby.TabStop = False
        '
        'Value_TMF_JumpRange
        '
        Me.Value_TMF_JumpRange.BackColor = System.Drawing.Color.Black
        Me.Value_TMF_JumpRange.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TMF_JumpRange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_TMF_JumpRange.Location = New System.Drawing.Point(1077, 228)
        Me.Value_TMF_JumpRange.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TMF_JumpRange.Name = "Value_TMF_JumpRange"
        Me.Value_TMF_JumpRange.Size = New System.Drawing.Size(89, 23)
        Me.Value_TMF_JumpRange.TabIndex = 2157
        Me.Value_TMF_JumpRange.Text = "888.88 LY"
        Me.Value_TMF_JumpRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TMF_JumpRange
        '
        Me.TXT_TMF_JumpRange.BackColor = System.Drawing.Color.Black
        Me.TXT_TMF_JumpRange.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TMF_JumpRange.ForeColor = System.Drawing.Color.White
        Me.TXT_TMF_JumpRange.Location = New System.Drawing.Point(824, 228)
        Me.TXT_TMF_JumpRange.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TMF_JumpRange.Name = "TXT_TMF_JumpRange"
        Me.TXT_TMF_JumpRange.Size = New System.Drawing.Size(335, 23)
        Me.TXT_TMF_JumpRange.TabIndex = 2156
        Me.TXT_TMF_JumpRange.Text = "CURRENT JUMP RANGE"
        Me.TXT_TMF_JumpRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_TMF_TradeRange
        '
        Me.Value_TMF_TradeRange.BackColor = System.Drawing.Color.Black
        Me.Value_TMF_TradeRange.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TMF_TradeRange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_TMF_TradeRange.Location = New System.Drawing.Point(1077, 257)
        Me.Value_TMF_TradeRange.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TMF_TradeRange.Name = "Value_TMF_TradeRange"
        Me.Value_TMF_TradeRange.Size = New System.Drawing.Size(89, 23)
        Me.Value_TMF_TradeRange.TabIndex = 2155
        Me.Value_TMF_TradeRange.Text = "888.88 LY"
        Me.Value_TMF_TradeRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_TMF_TradeRange
        '
        Me.TXT_TMF_TradeRange.BackColor = System.Drawing.Color.Black
        Me.TXT_TMF_TradeRange.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TMF_TradeRange.ForeColor = System.Drawing.Color.White
        Me.TXT_TMF_TradeRange.Location = New System.Drawing.Point(824, 257)
        Me.TXT_TMF_TradeRange.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TMF_TradeRange.Name = "TXT_TMF_TradeRange"
        Me.TXT_TMF_TradeRange.Size = New System.Drawing.Size(335, 23)
        Me.TXT_TMF_TradeRange.TabIndex = 2154
        Me.TXT_TMF_TradeRange.Text = "CURRENT TRADE RANGE"
        Me.TXT_TMF_TradeRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_FilterMarkets
        '
        Me.LB_FilterMarkets.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LB_FilterMarkets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_FilterMarkets.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_FilterMarkets.ForeColor = System.Drawing.Color.White
        Me.LB_FilterMarkets.FormattingEnabled = True
        Me.LB_FilterMarkets.ItemHeight = 20
        Me.LB_FilterMarkets.Location = New System.Drawing.Point(124, 70)
        Me.LB_FilterMarkets.Name = "LB_FilterMarkets"
        Me.LB_FilterMarkets.Size = New System.Drawing.Size(217, 2)
        Me.LB_FilterMarkets.TabIndex = 2093
        '
        'BTN_TMF_JumpDec_WD3
        '
        Me.BTN_TMF_JumpDec_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_TMF_JumpDec_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_TMF_JumpDec_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_TMF_JumpDec_WD3.Location = New System.Drawing.Point(1061, 157)
        Me.BTN_TMF_JumpDec_WD3.Name = "BTN_TMF_JumpDec_WD3"
        Me.BTN_TMF_JumpDec_WD3.Size = New System.Drawing.Size(34, 27)
        Me.BTN_TMF_JumpDec_WD3.TabIndex = 2153
        Me.BTN_TMF_JumpDec_WD3.Text = "t"
        Me.BTN_TMF_JumpDec_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_TMF_JumpInc_WD3
        '
        Me.BTN_TMF_JumpInc_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_TMF_JumpInc_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_TMF_JumpInc_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_TMF_JumpInc_WD3.Location = New System.Drawing.Point(1143, 157)
        Me.BTN_TMF_JumpInc_WD3.Name = "BTN_TMF_JumpInc_WD3"
        Me.BTN_TMF_JumpInc_WD3.Size = New System.Drawing.Size(34, 27)
        Me.BTN_TMF_JumpInc_WD3.TabIndex = 2152
        Me.BTN_TMF_JumpInc_WD3.Text = "u"
        Me.BTN_TMF_JumpInc_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_TMF_JumpRangeOnly
        '
        Me.TXT_TMF_JumpRangeOnly.AutoEllipsis = True
        Me.TXT_TMF_JumpRangeOnly.BackColor = System.Drawing.Color.Black
        Me.TXT_TMF_JumpRangeOnly.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TMF_JumpRangeOnly.ForeColor = System.Drawing.Color.White
        Me.TXT_TMF_JumpRangeOnly.Location = New System.Drawing.Point(846, 159)
        Me.TXT_TMF_JumpRangeOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TMF_JumpRangeOnly.Name = "TXT_TMF_JumpRangeOnly"
        Me.TXT_TMF_JumpRangeOnly.Size = New System.Drawing.Size(208, 23)
        Me.TXT_TMF_JumpRangeOnly.TabIndex = 2149
        Me.TXT_TMF_JumpRangeOnly.Text = "ONLY IN JUMP RANGE"
        Me.TXT_TMF_JumpRangeOnly.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_TMF_JumpRangeOnly
        '
        Me.CBX_TMF_JumpRangeOnly.BackColor = System.Drawing.Color.Black
        Me.CBX_TMF_JumpRangeOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_TMF_JumpRangeOnly.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_TMF_JumpRangeOnly.ForeColor = System.Drawing.Color.Black
        Me.CBX_TMF_JumpRangeOnly.Location = New System.Drawing.Point(824, 162)
        Me.CBX_TMF_JumpRangeOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_TMF_JumpRangeOnly.Name = "CBX_TMF_JumpRangeOnly"
        Me.CBX_TMF_JumpRangeOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_TMF_JumpRangeOnly.Size = New System.Drawing.Size(14, 14)
        Me.CBX_TMF_JumpRangeOnly.TabIndex = 2150
        Me.CBX_TMF_JumpRangeOnly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_TMF_HasHangar
        '
        Me.TXT_TMF_HasHangar.AutoEllipsis = True
        Me.TXT_TMF_HasHangar.BackColor = System.Drawing.Color.Black
        Me.TXT_TMF_HasHangar.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TMF_HasHangar.ForeColor = System.Drawing.Color.White
        Me.TXT_TMF_HasHangar.Location = New System.Drawing.Point(846, 31)
        Me.TXT_TMF_HasHangar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TMF_HasHangar.Name = "TXT_TMF_HasHangar"
        Me.TXT_TMF_HasHangar.Size = New System.Drawing.Size(335, 23)
        Me.TXT_TMF_HasHangar.TabIndex = 2147
        Me.TXT_TMF_HasHangar.Text = "HAS SHIP IN HANGAR"
        Me.TXT_TMF_HasHangar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_TMF_HasHangar
        '
        Me.CBX_TMF_HasHangar.BackColor = System.Drawing.Color.Black
        Me.CBX_TMF_HasHangar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_TMF_HasHangar.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_TMF_HasHangar.ForeColor = System.Drawing.Color.Black
        Me.CBX_TMF_HasHangar.Location = New System.Drawing.Point(824, 34)
        Me.CBX_TMF_HasHangar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_TMF_HasHangar.Name = "CBX_TMF_HasHangar"
        Me.CBX_TMF_HasHangar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_TMF_HasHangar.Size = New System.Drawing.Size(14, 14)
        Me.CBX_TMF_HasHangar.TabIndex = 2148
        Me.CBX_TMF_HasHangar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_TMF_Note_WD0
        '
        Me.Clear_TMF_Note_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_TMF_Note_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_TMF_Note_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_TMF_Note_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_TMF_Note_WD0.Location = New System.Drawing.Point(765, 231)
        Me.Clear_TMF_Note_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_TMF_Note_WD0.Name = "Clear_TMF_Note_WD0"
        Me.Clear_TMF_Note_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_TMF_Note_WD0.TabIndex = 2144
        Me.Clear_TMF_Note_WD0.Text = "r"
        Me.Clear_TMF_Note_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(415, 250)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(344, 1)
        Me.Label44.TabIndex = 2146
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(413, 211)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(4, 40)
        Me.Label45.TabIndex = 2145
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TMF_Note
        '
        Me.Value_TMF_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_TMF_Note.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TMF_Note.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_TMF_Note.Location = New System.Drawing.Point(417, 230)
        Me.Value_TMF_Note.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TMF_Note.Name = "Value_TMF_Note"
        Me.Value_TMF_Note.Size = New System.Drawing.Size(342, 20)
        Me.Value_TMF_Note.TabIndex = 2143
        Me.Value_TMF_Note.Text = "ENTER NOTE"
        Me.Value_TMF_Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_TMF_Note
        '
        Me.TXT_TMF_Note.BackColor = System.Drawing.Color.Black
        Me.TXT_TMF_Note.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TMF_Note.ForeColor = System.Drawing.Color.White
        Me.TXT_TMF_Note.Location = New System.Drawing.Point(417, 211)
        Me.TXT_TMF_Note.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TMF_Note.Name = "TXT_TMF_Note"
        Me.TXT_TMF_Note.Size = New System.Drawing.Size(376, 18)
        Me.TXT_TMF_Note.TabIndex = 2142
        Me.TXT_TMF_Note.Text = "STATION NOTE"
        Me.TXT_TMF_Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label52.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(413, 161)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(4, 40)
        Me.Label52.TabIndex = 2141
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label55.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(413, 112)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(4, 40)
        Me.Label55.TabIndex = 2139
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(413, 62)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(4, 40)
        Me.Label56.TabIndex = 2138
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_TMF_Update_WD0
        '
        Me.Clear_TMF_Update_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_TMF_Update_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_TMF_Update_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_TMF_Update_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_TMF_Update_WD0.Location = New System.Drawing.Point(765, 181)
        Me.Clear_TMF_Update_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_TMF_Update_WD0.Name = "Clear_TMF_Update_WD0"
        Me.Clear_TMF_Update_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_TMF_Update_WD0.TabIndex = 2136
        Me.Clear_TMF_Update_WD0.Text = "r"
        Me.Clear_TMF_Update_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TMF_Update
        '
        Me.Value_TMF_Update.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_TMF_Update.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TMF_Update.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_TMF_Update.Location = New System.Drawing.Point(417, 180)
        Me.Value_TMF_Update.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TMF_Update.Name = "Value_TMF_Update"
        Me.Value_TMF_Update.Size = New System.Drawing.Size(342, 20)
        Me.Value_TMF_Update.TabIndex = 2135
        Me.Value_TMF_Update.Text = "SELECT SPAN"
        Me.Value_TMF_Update.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_TMF_Update
        '
        Me.TXT_TMF_Update.BackColor = System.Drawing.Color.Black
        Me.TXT_TMF_Update.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TMF_Update.ForeColor = System.Drawing.Color.White
        Me.TXT_TMF_Update.Location = New System.Drawing.Point(417, 161)
        Me.TXT_TMF_Update.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TMF_Update.Name = "TXT_TMF_Update"
        Me.TXT_TMF_Update.Size = New System.Drawing.Size(376, 18)
        Me.TXT_TMF_Update.TabIndex = 2134
        Me.TXT_TMF_Update.Text = "COMMODITY PRICE AGE"
        Me.TXT_TMF_Update.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(415, 200)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(344, 1)
        Me.Label62.TabIndex = 2137
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_TMF_Allegiance_WD0
        '
        Me.Clear_TMF_Allegiance_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_TMF_Allegiance_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_TMF_Allegiance_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_TMF_Allegiance_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_TMF_Allegiance_WD0.Location = New System.Drawing.Point(765, 132)
        Me.Clear_TMF_Allegiance_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_TMF_Allegiance_WD0.Name = "Clear_TMF_Allegiance_WD0"
        Me.Clear_TMF_Allegiance_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_TMF_Allegiance_WD0.TabIndex = 2128
        Me.Clear_TMF_Allegiance_WD0.Text = "r"
        Me.Clear_TMF_Allegiance_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TMF_Allegiance
        '
        Me.Value_TMF_Allegiance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_TMF_Allegiance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TMF_Allegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_TMF_Allegiance.Location = New System.Drawing.Point(417, 131)
        Me.Value_TMF_Allegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TMF_Allegiance.Name = "Value_TMF_Allegiance"
        Me.Value_TMF_Allegiance.Size = New System.Drawing.Size(342, 20)
        Me.Value_TMF_Allegiance.TabIndex = 2127
        Me.Value_TMF_Allegiance.Text = "SELECT SUPERPOWER"
        Me.Value_TMF_Allegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_TMF_Allegiance
        '
        Me.TXT_TMF_Allegiance.BackColor = System.Drawing.Color.Black
        Me.TXT_TMF_Allegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TMF_Allegiance.ForeColor = System.Drawing.Color.White
        Me.TXT_TMF_Allegiance.Location = New System.Drawing.Point(417, 112)
        Me.TXT_TMF_Allegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_TMF_Allegiance.Name = "TXT_TMF_Allegiance"
        Me.TXT_TMF_Allegiance.Size = New System.Drawing.Size(376, 18)
        Me.TXT_TMF_Allegiance.TabIndex = 2126
        Me.TXT_TMF_Allegiance.Text = "ALLEGIANCE"
        Me.TXT_TMF_Allegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(415, 151)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(344, 1)
        Me.Label72.TabIndex = 2129
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_TMF_DistanceLS_WD0
        '
        Me.Clear_TMF_DistanceLS_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_TMF_DistanceLS_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_TMF_DistanceLS_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_TMF_DistanceLS_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_TMF_DistanceLS_WD0.Location = New System.Drawing.Point(765, 82)
        Me.Clear_TMF_DistanceLS_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_TMF_DistanceLS_WD0.Name = "Clear_TMF_DistanceLS_WD0"
        Me.Clear_TMF_DistanceLS_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_TMF_DistanceLS_WD0.TabIndex = 2124
        Me.Clear_TMF_DistanceLS_WD0.Text = "r"
        Me.Clear_TMF_DistanceLS_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_TMF_DistanceLS
        '
        Me.Value_TMF_DistanceLS.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_TMF_DistanceLS.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TMF_DistanceLS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_TMF_DistanceLS.Location = New System.Drawing.Point(417, 81)
        Me.Value_TMF_DistanceLS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_TMF_DistanceLS.Name = "Value_TMF_DistanceLS"
        Me.Value_TMF_DistanceLS.Size = New System.Drawing.Size(342, 20)
        Me.Value_TMF_DistanceLS.TabIndex = 2123
        Me.Value_TMF_DistanceLS.Text = "ENTER DISTANCE"
    End Sub

End Class
