Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.FRM_Markets.Controls.Add(Me.MD_Eco4)
        Me.FRM_Markets.Controls.Add(Me.MD_Eco3)
        Me.FRM_Markets.Controls.Add(Me.MD_Eco2)
        Me.FRM_Markets.Controls.Add(Me.MD_Eco1)
        Me.FRM_Markets.Controls.Add(Me.MD_Back9)
        Me.FRM_Markets.Controls.Add(Me.MD_Back8)
        Me.FRM_Markets.Controls.Add(Me.MD_Back7)
        Me.FRM_Markets.Controls.Add(Me.MD_Back6)
        Me.FRM_Markets.Controls.Add(Me.MD_Back5)
        Me.FRM_Markets.Controls.Add(Me.MD_Back4)
        Me.FRM_Markets.Controls.Add(Me.MD_Back3)
        Me.FRM_Markets.Controls.Add(Me.MD_Back2)
        Me.FRM_Markets.Controls.Add(Me.MD_Back1)
        Me.FRM_Markets.Controls.Add(Me.MD_Back11)
        Me.FRM_Markets.Controls.Add(Me.MD_Highlight)
        Me.FRM_Markets.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Markets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Markets.Location = New System.Drawing.Point(13, 155)
        Me.FRM_Markets.Name = "FRM_Markets"
        Me.FRM_Markets.Size = New System.Drawing.Size(1186, 338)
        Me.FRM_Markets.TabIndex = 1213
        Me.FRM_Markets.TabStop = False
        '
        'MD_Visits11
        '
        Me.MD_Visits11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Visits11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Visits11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Visits11.Location = New System.Drawing.Point(1014, 307)
        Me.MD_Visits11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Visits11.Name = "MD_Visits11"
        Me.MD_Visits11.Size = New System.Drawing.Size(53, 20)
        Me.MD_Visits11.TabIndex = 2251
        Me.MD_Visits11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_State11
        '
        Me.MD_State11.AutoEllipsis = True
        Me.MD_State11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_State11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_State11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_State11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_State11.Location = New System.Drawing.Point(641, 307)
        Me.MD_State11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_State11.Name = "MD_State11"
        Me.MD_State11.Size = New System.Drawing.Size(97, 20)
        Me.MD_State11.TabIndex = 2250
        Me.MD_State11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Discount11
        '
        Me.MD_Discount11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Discount11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Discount11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Discount11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Discount11.Location = New System.Drawing.Point(835, 307)
        Me.MD_Discount11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Discount11.Name = "MD_Discount11"
        Me.MD_Discount11.Size = New System.Drawing.Size(81, 20)
        Me.MD_Discount11.TabIndex = 2249
        Me.MD_Discount11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Profit11
        '
        Me.MD_Profit11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Profit11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Profit11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Profit11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Profit11.Location = New System.Drawing.Point(746, 307)
        Me.MD_Profit11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Profit11.Name = "MD_Profit11"
        Me.MD_Profit11.Size = New System.Drawing.Size(81, 20)
        Me.MD_Profit11.TabIndex = 2248
        Me.MD_Profit11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Distance11
        '
        Me.MD_Distance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Distance11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Distance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Distance11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Distance11.Location = New System.Drawing.Point(1075, 307)
        Me.MD_Distance11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Distance11.Name = "MD_Distance11"
        Me.MD_Distance11.Size = New System.Drawing.Size(78, 20)
        Me.MD_Distance11.TabIndex = 2247
        Me.MD_Distance11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Age11
        '
        Me.MD_Age11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Age11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Age11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Age11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Age11.Location = New System.Drawing.Point(924, 307)
        Me.MD_Age11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Age11.Name = "MD_Age11"
        Me.MD_Age11.Size = New System.Drawing.Size(82, 20)
        Me.MD_Age11.TabIndex = 2246
        Me.MD_Age11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_DistStar11
        '
        Me.MD_DistStar11.AutoEllipsis = True
        Me.MD_DistStar11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_DistStar11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_DistStar11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_DistStar11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_DistStar11.Location = New System.Drawing.Point(553, 307)
        Me.MD_DistStar11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_DistStar11.Name = "MD_DistStar11"
        Me.MD_DistStar11.Size = New System.Drawing.Size(80, 20)
        Me.MD_DistStar11.TabIndex = 2245
        Me.MD_DistStar11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Visits10
        '
        Me.MD_Visits10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Visits10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Visits10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Visits10.Location = New System.Drawing.Point(1014, 281)
        Me.MD_Visits10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Visits10.Name = "MD_Visits10"
        Me.MD_Visits10.Size = New System.Drawing.Size(53, 20)
        Me.MD_Visits10.TabIndex = 2244
        Me.MD_Visits10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Visits9
        '
        Me.MD_Visits9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Visits9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Visits9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Visits9.Location = New System.Drawing.Point(1014, 255)
        Me.MD_Visits9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Visits9.Name = "MD_Visits9"
        Me.MD_Visits9.Size = New System.Drawing.Size(53, 20)
        Me.MD_Visits9.TabIndex = 2243
        Me.MD_Visits9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Visits8
        '
        Me.MD_Visits8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Visits8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Visits8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Visits8.Location = New System.Drawing.Point(1014, 229)
        Me.MD_Visits8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Visits8.Name = "MD_Visits8"
        Me.MD_Visits8.Size = New System.Drawing.Size(53, 20)
        Me.MD_Visits8.TabIndex = 2242
        Me.MD_Visits8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Visits7
        '
        Me.MD_Visits7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Visits7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Visits7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Visits7.Location = New System.Drawing.Point(1014, 203)
        Me.MD_Visits7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Visits7.Name = "MD_Visits7"
        Me.MD_Visits7.Size = New System.Drawing.Size(53, 20)
        Me.MD_Visits7.TabIndex = 2241
        Me.MD_Visits7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Visits6
        '
        Me.MD_Visits6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Visits6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Visits6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Visits6.Location = New System.Drawing.Point(1014, 177)
        Me.MD_Visits6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Visits6.Name = "MD_Visits6"
        Me.MD_Visits6.Size = New System.Drawing.Size(53, 20)
        Me.MD_Visits6.TabIndex = 2240
        Me.MD_Visits6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Visits5
        '
        Me.MD_Visits5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Visits5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Visits5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Visits5.Location = New System.Drawing.Point(1014, 151)
        Me.MD_Visits5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Visits5.Name = "MD_Visits5"
        Me.MD_Visits5.Size = New System.Drawing.Size(53, 20)
        Me.MD_Visits5.TabIndex = 2239
        Me.MD_Visits5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Visits4
        '
        Me.MD_Visits4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Visits4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Visits4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Visits4.Location = New System.Drawing.Point(1014, 125)
        Me.MD_Visits4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Visits4.Name = "MD_Visits4"
        Me.MD_Visits4.Size = New System.Drawing.Size(53, 20)
        Me.MD_Visits4.TabIndex = 2238
        Me.MD_Visits4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Visits3
        '
        Me.MD_Visits3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Visits3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Visits3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Visits3.Location = New System.Drawing.Point(1014, 99)
        Me.MD_Visits3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Visits3.Name = "MD_Visits3"
        Me.MD_Visits3.Size = New System.Drawing.Size(53, 20)
        Me.MD_Visits3.TabIndex = 2237
        Me.MD_Visits3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Visits2
        '
        Me.MD_Visits2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Visits2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Visits2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Visits2.Location = New System.Drawing.Point(1014, 73)
        Me.MD_Visits2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Visits2.Name = "MD_Visits2"
        Me.MD_Visits2.Size = New System.Drawing.Size(53, 20)
        Me.MD_Visits2.TabIndex = 2235
        Me.MD_Visits2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Visits1
        '
        Me.MD_Visits1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Visits1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Visits1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Visits1.Location = New System.Drawing.Point(1014, 47)
        Me.MD_Visits1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Visits1.Name = "MD_Visits1"
        Me.MD_Visits1.Size = New System.Drawing.Size(53, 20)
        Me.MD_Visits1.TabIndex = 2236
        Me.MD_Visits1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_State10
        '
        Me.MD_State10.AutoEllipsis = True
        Me.MD_State10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_State10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_State10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_State10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_State10.Location = New System.Drawing.Point(641, 281)
        Me.MD_State10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_State10.Name = "MD_State10"
        Me.MD_State10.Size = New System.Drawing.Size(97, 20)
        Me.MD_State10.TabIndex = 2234
        Me.MD_State10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_State9
        '
        Me.MD_State9.AutoEllipsis = True
        Me.MD_State9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_State9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_State9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_State9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_State9.Location = New System.Drawing.Point(641, 255)
        Me.MD_State9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_State9.Name = "MD_State9"
        Me.MD_State9.Size = New System.Drawing.Size(97, 20)
        Me.MD_State9.TabIndex = 2233
        Me.MD_State9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_State8
        '
        Me.MD_State8.AutoEllipsis = True
        Me.MD_State8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_State8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_State8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_State8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_State8.Location = New System.Drawing.Point(641, 229)
        Me.MD_State8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_State8.Name = "MD_State8"
        Me.MD_State8.Size = New System.Drawing.Size(97, 20)
        Me.MD_State8.TabIndex = 2232
        Me.MD_State8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_State7
        '
        Me.MD_State7.AutoEllipsis = True
        Me.MD_State7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_State7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_State7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_State7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_State7.Location = New System.Drawing.Point(641, 203)
        Me.MD_State7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_State7.Name = "MD_State7"
        Me.MD_State7.Size = New System.Drawing.Size(97, 20)
        Me.MD_State7.TabIndex = 2231
        Me.MD_State7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_State6
        '
        Me.MD_State6.AutoEllipsis = True
        Me.MD_State6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_State6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_State6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_State6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_State6.Location = New System.Drawing.Point(641, 177)
        Me.MD_State6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_State6.Name = "MD_State6"
        Me.MD_State6.Size = New System.Drawing.Size(97, 20)
        Me.MD_State6.TabIndex = 2230
        Me.MD_State6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_State5
        '
        Me.MD_State5.AutoEllipsis = True
        Me.MD_State5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_State5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_State5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_State5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_State5.Location = New System.Drawing.Point(641, 151)
        Me.MD_State5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_State5.Name = "MD_State5"
        Me.MD_State5.Size = New System.Drawing.Size(97, 20)
        Me.MD_State5.TabIndex = 2229
        Me.MD_State5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_State4
        '
        Me.MD_State4.AutoEllipsis = True
        Me.MD_State4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_State4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_State4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_State4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_State4.Location = New System.Drawing.Point(641, 125)
        Me.MD_State4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_State4.Name = "MD_State4"
        Me.MD_State4.Size = New System.Drawing.Size(97, 20)
        Me.MD_State4.TabIndex = 2228
        Me.MD_State4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_State3
        '
        Me.MD_State3.AutoEllipsis = True
        Me.MD_State3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_State3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_State3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_State3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_State3.Location = New System.Drawing.Point(641, 99)
        Me.MD_State3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_State3.Name = "MD_State3"
        Me.MD_State3.Size = New System.Drawing.Size(97, 20)
        Me.MD_State3.TabIndex = 2227
        Me.MD_State3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_State2
        '
        Me.MD_State2.AutoEllipsis = True
        Me.MD_State2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_State2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_State2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_State2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_State2.Location = New System.Drawing.Point(641, 73)
        Me.MD_State2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_State2.Name = "MD_State2"
        Me.MD_State2.Size = New System.Drawing.Size(97, 20)
        Me.MD_State2.TabIndex = 2225
        Me.MD_State2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_State1
        '
        Me.MD_State1.AutoEllipsis = True
        Me.MD_State1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_State1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_State1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_State1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_State1.Location = New System.Drawing.Point(641, 47)
        Me.MD_State1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_State1.Name = "MD_State1"
        Me.MD_State1.Size = New System.Drawing.Size(97, 20)
        Me.MD_State1.TabIndex = 2226
        Me.MD_State1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_MD_State
        '
        Me.SRT_MD_State.AutoEllipsis = True
        Me.SRT_MD_State.BackColor = System.Drawing.Color.Black
        Me.SRT_MD_State.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_MD_State.ForeColor = System.Drawing.Color.White
        Me.SRT_MD_State.Location = New System.Drawing.Point(641, 18)
        Me.SRT_MD_State.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_MD_State.Name = "SRT_MD_State"
        Me.SRT_MD_State.Size = New System.Drawing.Size(97, 20)
        Me.SRT_MD_State.TabIndex = 2224
        Me.SRT_MD_State.Text = "STATE"
        Me.SRT_MD_State.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Discount10
        '
        Me.MD_Discount10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Discount10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Discount10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Discount10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Discount10.Location = New System.Drawing.Point(835, 281)
        Me.MD_Discount10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Discount10.Name = "MD_Discount10"
        Me.MD_Discount10.Size = New System.Drawing.Size(81, 20)
        Me.MD_Discount10.TabIndex = 2216
        Me.MD_Discount10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Discount9
        '
        Me.MD_Discount9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Discount9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Discount9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Discount9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Discount9.Location = New System.Drawing.Point(835, 255)
        Me.MD_Discount9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Discount9.Name = "MD_Discount9"
        Me.MD_Discount9.Size = New System.Drawing.Size(81, 20)
        Me.MD_Discount9.TabIndex = 2215
        Me.MD_Discount9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Discount8
        '
        Me.MD_Discount8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Discount8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Discount8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Discount8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Discount8.Location = New System.Drawing.Point(835, 229)
        Me.MD_Discount8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Discount8.Name = "MD_Discount8"
        Me.MD_Discount8.Size = New System.Drawing.Size(81, 20)
        Me.MD_Discount8.TabIndex = 2214
        Me.MD_Discount8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Discount7
        '
        Me.MD_Discount7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Discount7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Discount7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Discount7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Discount7.Location = New System.Drawing.Point(835, 203)
        Me.MD_Discount7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Discount7.Name = "MD_Discount7"
        Me.MD_Discount7.Size = New System.Drawing.Size(81, 20)
        Me.MD_Discount7.TabIndex = 2213
        Me.MD_Discount7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Discount6
        '
        Me.MD_Discount6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Discount6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Discount6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Discount6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Discount6.Location = New System.Drawing.Point(835, 177)
        Me.MD_Discount6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Discount6.Name = "MD_Discount6"
        Me.MD_Discount6.Size = New System.Drawing.Size(81, 20)
        Me.MD_Discount6.TabIndex = 2212
        Me.MD_Discount6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Discount5
        '
        Me.MD_Discount5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Discount5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Discount5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Discount5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Discount5.Location = New System.Drawing.Point(835, 151)
        Me.MD_Discount5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Discount5.Name = "MD_Discount5"
        Me.MD_Discount5.Size = New System.Drawing.Size(81, 20)
        Me.MD_Discount5.TabIndex = 2211
        Me.MD_Discount5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Discount4
        '
        Me.MD_Discount4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Discount4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Discount4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Discount4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Discount4.Location = New System.Drawing.Point(835, 125)
        Me.MD_Discount4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Discount4.Name = "MD_Discount4"
        Me.MD_Discount4.Size = New System.Drawing.Size(81, 20)
        Me.MD_Discount4.TabIndex = 2210
        Me.MD_Discount4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Discount3
        '
        Me.MD_Discount3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Discount3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Discount3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Discount3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Discount3.Location = New System.Drawing.Point(835, 99)
        Me.MD_Discount3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Discount3.Name = "MD_Discount3"
        Me.MD_Discount3.Size = New System.Drawing.Size(81, 20)
        Me.MD_Discount3.TabIndex = 2209
        Me.MD_Discount3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Discount2
        '
        Me.MD_Discount2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Discount2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Discount2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Discount2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Discount2.Location = New System.Drawing.Point(835, 73)
        Me.MD_Discount2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Discount2.Name = "MD_Discount2"
        Me.MD_Discount2.Size = New System.Drawing.Size(81, 20)
        Me.MD_Discount2.TabIndex = 2207
        Me.MD_Discount2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Discount1
        '
        Me.MD_Discount1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Discount1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Discount1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Discount1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Discount1.Location = New System.Drawing.Point(835, 47)
        Me.MD_Discount1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Discount1.Name = "MD_Discount1"
        Me.MD_Discount1.Size = New System.Drawing.Size(81, 20)
        Me.MD_Discount1.TabIndex = 2208
        Me.MD_Discount1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Eco11
        '
        Me.MD_Eco11.AutoEllipsis = True
        Me.MD_Eco11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Eco11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Eco11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Eco11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MD_Eco11.Location = New System.Drawing.Point(365, 307)
        Me.MD_Eco11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Eco11.Name = "MD_Eco11"
        Me.MD_Eco11.Size = New System.Drawing.Size(180, 20)
        Me.MD_Eco11.TabIndex = 2206
        Me.MD_Eco11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Type11
        '
        Me.MD_Type11.AutoEllipsis = True
        Me.MD_Type11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Type11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Type11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Type11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MD_Type11.Location = New System.Drawing.Point(259, 307)
        Me.MD_Type11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Type11.Name = "MD_Type11"
        Me.MD_Type11.Size = New System.Drawing.Size(98, 20)
        Me.MD_Type11.TabIndex = 2205
        Me.MD_Type11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_Name11
        '
        Me.MD_Name11.AutoEllipsis = True
        Me.MD_Name11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Name11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Name11.Location = New System.Drawing.Point(34, 307)
        Me.MD_Name11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name11.Name = "MD_Name11"
        Me.MD_Name11.Size = New System.Drawing.Size(217, 20)
        Me.MD_Name11.TabIndex = 2203
        Me.MD_Name11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name10
        '
        Me.MD_Name10.AutoEllipsis = True
        Me.MD_Name10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Name10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Name10.Location = New System.Drawing.Point(34, 281)
        Me.MD_Name10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name10.Name = "MD_Name10"
        Me.MD_Name10.Size = New System.Drawing.Size(217, 20)
        Me.MD_Name10.TabIndex = 2202
        Me.MD_Name10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name9
        '
        Me.MD_Name9.AutoEllipsis = True
        Me.MD_Name9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Name9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Name9.Location = New System.Drawing.Point(34, 255)
        Me.MD_Name9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name9.Name = "MD_Name9"
        Me.MD_Name9.Size = New System.Drawing.Size(217, 20)
        Me.MD_Name9.TabIndex = 2201
        Me.MD_Name9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name8
        '
        Me.MD_Name8.AutoEllipsis = True
        Me.MD_Name8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Name8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Name8.Location = New System.Drawing.Point(34, 229)
        Me.MD_Name8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name8.Name = "MD_Name8"
        Me.MD_Name8.Size = New System.Drawing.Size(217, 20)
        Me.MD_Name8.TabIndex = 2200
        Me.MD_Name8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name7
        '
        Me.MD_Name7.AutoEllipsis = True
        Me.MD_Name7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Name7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Name7.Location = New System.Drawing.Point(34, 203)
        Me.MD_Name7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name7.Name = "MD_Name7"
        Me.MD_Name7.Size = New System.Drawing.Size(217, 20)
        Me.MD_Name7.TabIndex = 2199
        Me.MD_Name7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name6
        '
        Me.MD_Name6.AutoEllipsis = True
        Me.MD_Name6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Name6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Name6.Location = New System.Drawing.Point(34, 177)
        Me.MD_Name6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name6.Name = "MD_Name6"
        Me.MD_Name6.Size = New System.Drawing.Size(217, 20)
        Me.MD_Name6.TabIndex = 2198
        Me.MD_Name6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name5
        '
        Me.MD_Name5.AutoEllipsis = True
        Me.MD_Name5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Name5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Name5.Location = New System.Drawing.Point(34, 151)
        Me.MD_Name5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name5.Name = "MD_Name5"
        Me.MD_Name5.Size = New System.Drawing.Size(217, 20)
        Me.MD_Name5.TabIndex = 2197
        Me.MD_Name5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name4
        '
        Me.MD_Name4.AutoEllipsis = True
        Me.MD_Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Name4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Name4.Location = New System.Drawing.Point(34, 125)
        Me.MD_Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name4.Name = "MD_Name4"
        Me.MD_Name4.Size = New System.Drawing.Size(217, 20)
        Me.MD_Name4.TabIndex = 2196
        Me.MD_Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name3
        '
        Me.MD_Name3.AutoEllipsis = True
        Me.MD_Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Name3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Name3.Location = New System.Drawing.Point(34, 99)
        Me.MD_Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name3.Name = "MD_Name3"
        Me.MD_Name3.Size = New System.Drawing.Size(217, 20)
        Me.MD_Name3.TabIndex = 2195
        Me.MD_Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name2
        '
        Me.MD_Name2.AutoEllipsis = True
        Me.MD_Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Name2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Name2.Location = New System.Drawing.Point(34, 73)
        Me.MD_Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name2.Name = "MD_Name2"
        Me.MD_Name2.Size = New System.Drawing.Size(217, 20)
        Me.MD_Name2.TabIndex = 2193
        Me.MD_Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_Name1
        '
        Me.MD_Name1.AutoEllipsis = True
        Me.MD_Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Name1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Name1.Location = New System.Drawing.Point(34, 47)
        Me.MD_Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Name1.Name = "MD_Name1"
        Me.MD_Name1.Size = New System.Drawing.Size(217, 20)
        Me.MD_Name1.TabIndex = 2194
        Me.MD_Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MD_ICO11
        '
        Me.MD_ICO11.BackColor = System.Drawing.Color.Black
        Me.MD_ICO11.Location = New System.Drawing.Point(7, 307)
        Me.MD_ICO11.Name = "MD_ICO11"
        Me.MD_ICO11.Size = New System.Drawing.Size(20, 20)
        Me.MD_ICO11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_ICO11.TabIndex = 2192
        Me.MD_ICO11.TabStop = False
        '
        'MD_ICO10
        '
        Me.MD_ICO10.BackColor = System.Drawing.Color.Black
        Me.MD_ICO10.Location = New System.Drawing.Point(7, 281)
        Me.MD_ICO10.Name = "MD_ICO10"
        Me.MD_ICO10.Size = New System.Drawing.Size(20, 20)
        Me.MD_ICO10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_ICO10.TabIndex = 2191
        Me.MD_ICO10.TabStop = False
        '
        'MD_ICO9
        '
        Me.MD_ICO9.BackColor = System.Drawing.Color.Black
        Me.MD_ICO9.Location = New System.Drawing.Point(7, 255)
        Me.MD_ICO9.Name = "MD_ICO9"
        Me.MD_ICO9.Size = New System.Drawing.Size(20, 20)
        Me.MD_ICO9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_ICO9.TabIndex = 2190
        Me.MD_ICO9.TabStop = False
        '
        'MD_ICO8
        '
        Me.MD_ICO8.BackColor = System.Drawing.Color.Black
        Me.MD_ICO8.Location = New System.Drawing.Point(7, 229)
        Me.MD_ICO8.Name = "MD_ICO8"
        Me.MD_ICO8.Size = New System.Drawing.Size(20, 20)
        Me.MD_ICO8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_ICO8.TabIndex = 2189
        Me.MD_ICO8.TabStop = False
        '
        'MD_ICO7
        '
        Me.MD_ICO7.BackColor = System.Drawing.Color.Black
        Me.MD_ICO7.Location = New System.Drawing.Point(7, 203)
        Me.MD_ICO7.Name = "MD_ICO7"
        Me.MD_ICO7.Size = New System.Drawing.Size(20, 20)
        Me.MD_ICO7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_ICO7.TabIndex = 2188
        Me.MD_ICO7.TabStop = False
        '
        'MD_ICO6
        '
        Me.MD_ICO6.BackColor = System.Drawing.Color.Black
        Me.MD_ICO6.Location = New System.Drawing.Point(7, 177)
        Me.MD_ICO6.Name = "MD_ICO6"
        Me.MD_ICO6.Size = New System.Drawing.Size(20, 20)
        Me.MD_ICO6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_ICO6.TabIndex = 2187
        Me.MD_ICO6.TabStop = False
        '
        'MD_ICO5
        '
        Me.MD_ICO5.BackColor = System.Drawing.Color.Black
        Me.MD_ICO5.Location = New System.Drawing.Point(7, 151)
        Me.MD_ICO5.Name = "MD_ICO5"
        Me.MD_ICO5.Size = New System.Drawing.Size(20, 20)
        Me.MD_ICO5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_ICO5.TabIndex = 2186
        Me.MD_ICO5.TabStop = False
        '
        'MD_ICO4
        '
        Me.MD_ICO4.BackColor = System.Drawing.Color.Black
        Me.MD_ICO4.Location = New System.Drawing.Point(7, 125)
        Me.MD_ICO4.Name = "MD_ICO4"
        Me.MD_ICO4.Size = New System.Drawing.Size(20, 20)
        Me.MD_ICO4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_ICO4.TabIndex = 2185
        Me.MD_ICO4.TabStop = False
        '
        'MD_ICO3
        '
        Me.MD_ICO3.BackColor = System.Drawing.Color.Black
        Me.MD_ICO3.Location = New System.Drawing.Point(7, 99)
        Me.MD_ICO3.Name = "MD_ICO3"
        Me.MD_ICO3.Size = New System.Drawing.Size(20, 20)
        Me.MD_ICO3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_ICO3.TabIndex = 2184
        Me.MD_ICO3.TabStop = False
        '
        'MD_ICO2
        '
        Me.MD_ICO2.BackColor = System.Drawing.Color.Black
        Me.MD_ICO2.Location = New System.Drawing.Point(7, 73)
        Me.MD_ICO2.Name = "MD_ICO2"
        Me.MD_ICO2.Size = New System.Drawing.Size(20, 20)
        Me.MD_ICO2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_ICO2.TabIndex = 2183
        Me.MD_ICO2.TabStop = False
        '
        'MD_ICO1
        '
        Me.MD_ICO1.BackColor = System.Drawing.Color.Black
        Me.MD_ICO1.Location = New System.Drawing.Point(7, 47)
        Me.MD_ICO1.Name = "MD_ICO1"
        Me.MD_ICO1.Size = New System.Drawing.Size(20, 20)
        Me.MD_ICO1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_ICO1.TabIndex = 2182
        Me.MD_ICO1.TabStop = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(7, 38)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(1146, 1)
        Me.Label22.TabIndex = 2181
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MD_PIC_Allegiance
        '
        Me.MD_PIC_Allegiance.Image = My.Resources.Resources.Factions_off
        Me.MD_PIC_Allegiance.Location = New System.Drawing.Point(7, 18)
        Me.MD_PIC_Allegiance.Name = "MD_PIC_Allegiance"
        Me.MD_PIC_Allegiance.Size = New System.Drawing.Size(18, 18)
        Me.MD_PIC_Allegiance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MD_PIC_Allegiance.TabIndex = 2179
        Me.MD_PIC_Allegiance.TabStop = False
        '
        'SRT_MD_Age
        '
        Me.SRT_MD_Age.AutoEllipsis = True
        Me.SRT_MD_Age.BackColor = System.Drawing.Color.Black
        Me.SRT_MD_Age.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_MD_Age.ForeColor = System.Drawing.Color.White
        Me.SRT_MD_Age.Location = New System.Drawing.Point(924, 18)
        Me.SRT_MD_Age.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_MD_Age.Name = "SRT_MD_Age"
        Me.SRT_MD_Age.Size = New System.Drawing.Size(82, 20)
        Me.SRT_MD_Age.TabIndex = 2178
        Me.SRT_MD_Age.Text = "DATA AGE"
        Me.SRT_MD_Age.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_MD_Discount
        '
        Me.SRT_MD_Discount.AutoEllipsis = True
        Me.SRT_MD_Discount.BackColor = System.Drawing.Color.Black
        Me.SRT_MD_Discount.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_MD_Discount.ForeColor = System.Drawing.Color.White
        Me.SRT_MD_Discount.Location = New System.Drawing.Point(835, 18)
        Me.SRT_MD_Discount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_MD_Discount.Name = "SRT_MD_Discount"
        Me.SRT_MD_Discount.Size = New System.Drawing.Size(81, 20)
        Me.SRT_MD_Discount.TabIndex = 2177
        Me.SRT_MD_Discount.Text = "DISCOUNT"
        Me.SRT_MD_Discount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_MD_Profit
        '
        Me.SRT_MD_Profit.AutoEllipsis = True
        Me.SRT_MD_Profit.BackColor = System.Drawing.Color.Black
        Me.SRT_MD_Profit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_MD_Profit.ForeColor = System.Drawing.Color.White
        Me.SRT_MD_Profit.Location = New System.Drawing.Point(746, 18)
        Me.SRT_MD_Profit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_MD_Profit.Name = "SRT_MD_Profit"
        Me.SRT_MD_Profit.Size = New System.Drawing.Size(81, 20)
        Me.SRT_MD_Profit.TabIndex = 2176
        Me.SRT_MD_Profit.Text = "PROFIT"
        Me.SRT_MD_Profit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_MD_DistanceLY
        '
        Me.SRT_MD_DistanceLY.AutoEllipsis = True
        Me.SRT_MD_DistanceLY.BackColor = System.Drawing.Color.Black
        Me.SRT_MD_DistanceLY.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_MD_DistanceLY.ForeColor = System.Drawing.Color.White
        Me.SRT_MD_DistanceLY.Location = New System.Drawing.Point(1075, 18)
        Me.SRT_MD_DistanceLY.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_MD_DistanceLY.Name = "SRT_MD_DistanceLY"
        Me.SRT_MD_DistanceLY.Size = New System.Drawing.Size(78, 20)
        Me.SRT_MD_DistanceLY.TabIndex = 2175
        Me.SRT_MD_DistanceLY.Text = "DISTANCE"
        Me.SRT_MD_DistanceLY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_MD_Visits
        '
        Me.SRT_MD_Visits.AutoEllipsis = True
        Me.SRT_MD_Visits.BackColor = System.Drawing.Color.Black
        Me.SRT_MD_Visits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_MD_Visits.ForeColor = System.Drawing.Color.White
        Me.SRT_MD_Visits.Location = New System.Drawing.Point(1014, 18)
        Me.SRT_MD_Visits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_MD_Visits.Name = "SRT_MD_Visits"
        Me.SRT_MD_Visits.Size = New System.Drawing.Size(53, 20)
        Me.SRT_MD_Visits.TabIndex = 2174
        Me.SRT_MD_Visits.Text = "VISITS"
        Me.SRT_MD_Visits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_MD_Economy
        '
        Me.SRT_MD_Economy.AutoEllipsis = True
        Me.SRT_MD_Economy.BackColor = System.Drawing.Color.Black
        Me.SRT_MD_Economy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_MD_Economy.ForeColor = System.Drawing.Color.White
        Me.SRT_MD_Economy.Location = New System.Drawing.Point(365, 18)
        Me.SRT_MD_Economy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_MD_Economy.Name = "SRT_MD_Economy"
        Me.SRT_MD_Economy.Size = New System.Drawing.Size(180, 20)
        Me.SRT_MD_Economy.TabIndex = 2173
        Me.SRT_MD_Economy.Text = "ECONOMY"
        Me.SRT_MD_Economy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_MD_DistanceLS
        '
        Me.SRT_MD_DistanceLS.AutoEllipsis = True
        Me.SRT_MD_DistanceLS.BackColor = System.Drawing.Color.Black
        Me.SRT_MD_DistanceLS.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_MD_DistanceLS.ForeColor = System.Drawing.Color.White
        Me.SRT_MD_DistanceLS.Location = New System.Drawing.Point(553, 18)
        Me.SRT_MD_DistanceLS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_MD_DistanceLS.Name = "SRT_MD_DistanceLS"
        Me.SRT_MD_DistanceLS.Size = New System.Drawing.Size(80, 20)
        Me.SRT_MD_DistanceLS.TabIndex = 2172
        Me.SRT_MD_DistanceLS.Text = "DISTANCE"
        Me.SRT_MD_DistanceLS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_MD_Type
        '
        Me.SRT_MD_Type.AutoEllipsis = True
        Me.SRT_MD_Type.BackColor = System.Drawing.Color.Black
        Me.SRT_MD_Type.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_MD_Type.ForeColor = System.Drawing.Color.White
        Me.SRT_MD_Type.Location = New System.Drawing.Point(259, 18)
        Me.SRT_MD_Type.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_MD_Type.Name = "SRT_MD_Type"
        Me.SRT_MD_Type.Size = New System.Drawing.Size(98, 20)
        Me.SRT_MD_Type.TabIndex = 2171
        Me.SRT_MD_Type.Text = "STATION TYPE"
        Me.SRT_MD_Type.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_MD_StationName
        '
        Me.SRT_MD_StationName.AutoEllipsis = True
        Me.SRT_MD_StationName.BackColor = System.Drawing.Color.Black
        Me.SRT_MD_StationName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_MD_StationName.ForeColor = System.Drawing.Color.White
        Me.SRT_MD_StationName.Location = New System.Drawing.Point(34, 18)
        Me.SRT_MD_StationName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_MD_StationName.Name = "SRT_MD_StationName"
        Me.SRT_MD_StationName.Size = New System.Drawing.Size(217, 20)
        Me.SRT_MD_StationName.TabIndex = 2170
        Me.SRT_MD_StationName.Text = "STATION NAME"
        Me.SRT_MD_StationName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_FilterMarkets
        '
        Me.BTN_FilterMarkets.BackColor = System.Drawing.Color.Black
        Me.BTN_FilterMarkets.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_FilterMarkets.Image = My.Resources.Resources.searchiconred
        Me.BTN_FilterMarkets.Location = New System.Drawing.Point(1159, 16)
        Me.BTN_FilterMarkets.Name = "BTN_FilterMarkets"
        Me.BTN_FilterMarkets.Size = New System.Drawing.Size(22, 22)
        Me.BTN_FilterMarkets.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_FilterMarkets.TabIndex = 2084
        Me.BTN_FilterMarkets.TabStop = False
        '
        'MD_Profit10
        '
        Me.MD_Profit10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Profit10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Profit10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Profit10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Profit10.Location = New System.Drawing.Point(746, 281)
        Me.MD_Profit10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Profit10.Name = "MD_Profit10"
        Me.MD_Profit10.Size = New System.Drawing.Size(81, 20)
        Me.MD_Profit10.TabIndex = 1216
        Me.MD_Profit10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Profit9
        '
        Me.MD_Profit9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Profit9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Profit9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Profit9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Profit9.Location = New System.Drawing.Point(746, 255)
        Me.MD_Profit9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Profit9.Name = "MD_Profit9"
        Me.MD_Profit9.Size = New System.Drawing.Size(81, 20)
        Me.MD_Profit9.TabIndex = 1215
        Me.MD_Profit9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Profit8
        '
        Me.MD_Profit8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Profit8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Profit8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Profit8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Profit8.Location = New System.Drawing.Point(746, 229)
        Me.MD_Profit8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Profit8.Name = "MD_Profit8"
        Me.MD_Profit8.Size = New System.Drawing.Size(81, 20)
        Me.MD_Profit8.TabIndex = 1214
        Me.MD_Profit8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Profit7
        '
        Me.MD_Profit7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Profit7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Profit7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Profit7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Profit7.Location = New System.Drawing.Point(746, 203)
        Me.MD_Profit7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Profit7.Name = "MD_Profit7"
        Me.MD_Profit7.Size = New System.Drawing.Size(81, 20)
        Me.MD_Profit7.TabIndex = 1213
        Me.MD_Profit7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Profit6
        '
        Me.MD_Profit6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Profit6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Profit6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Profit6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Profit6.Location = New System.Drawing.Point(746, 177)
        Me.MD_Profit6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MD_Profit6.Name = "MD_Profit6"
        Me.MD_Profit6.Size = New System.Drawing.Size(81, 20)
        Me.MD_Profit6.TabIndex = 1212
        Me.MD_Profit6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MD_Profit5
        '
        Me.MD_Profit5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MD_Profit5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD_Profit5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MD_Profit5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MD_Profit5.Location = New System.Drawing.Point(746, 151)
        Me.MD_Profit5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    End Sub

End Class
