Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Cartography))
        '
        'Value_FP_Waypoint8
        '
        Me.Value_FP_Waypoint8.Location = New System.Drawing.Point(737, 349)
        Me.Value_FP_Waypoint8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint8.Name = "Value_FP_Waypoint8"
        Me.Value_FP_Waypoint8.Size = New System.Drawing.Size(325, 29)
        Me.Value_FP_Waypoint8.TabIndex = 2303
        Me.Value_FP_Waypoint8.Text = "WAYPOINT 8"
        Me.Value_FP_Waypoint8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Up_WP8_WD3
        '
        Me.BTN_Up_WP8_WD3.AutoEllipsis = True
        Me.BTN_Up_WP8_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Up_WP8_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Up_WP8_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Up_WP8_WD3.Location = New System.Drawing.Point(682, 349)
        Me.BTN_Up_WP8_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Up_WP8_WD3.Name = "BTN_Up_WP8_WD3"
        Me.BTN_Up_WP8_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Up_WP8_WD3.TabIndex = 2302
        Me.BTN_Up_WP8_WD3.Text = "p"
        Me.BTN_Up_WP8_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Remove_WP7
        '
        Me.BTN_Remove_WP7.BackColor = System.Drawing.Color.Black
        Me.BTN_Remove_WP7.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Remove_WP7.Image = CType(resources.GetObject("BTN_Remove_WP7.Image"), System.Drawing.Image)
        Me.BTN_Remove_WP7.Location = New System.Drawing.Point(1156, 314)
        Me.BTN_Remove_WP7.Name = "BTN_Remove_WP7"
        Me.BTN_Remove_WP7.Size = New System.Drawing.Size(29, 29)
        Me.BTN_Remove_WP7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Remove_WP7.TabIndex = 2296
        Me.BTN_Remove_WP7.TabStop = False
        '
        'BTN_Down_WP7_WD3
        '
        Me.BTN_Down_WP7_WD3.AutoEllipsis = True
        Me.BTN_Down_WP7_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Down_WP7_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Down_WP7_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Down_WP7_WD3.Location = New System.Drawing.Point(709, 314)
        Me.BTN_Down_WP7_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Down_WP7_WD3.Name = "BTN_Down_WP7_WD3"
        Me.BTN_Down_WP7_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Down_WP7_WD3.TabIndex = 2299
        Me.BTN_Down_WP7_WD3.Text = "q"
        Me.BTN_Down_WP7_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FP_Waypoint7
        '
        Me.Value_FP_Waypoint7.AutoEllipsis = True
        Me.Value_FP_Waypoint7.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.Value_FP_Waypoint7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint7.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Value_FP_Waypoint7.Location = New System.Drawing.Point(737, 314)
        Me.Value_FP_Waypoint7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint7.Name = "Value_FP_Waypoint7"
        Me.Value_FP_Waypoint7.Size = New System.Drawing.Size(325, 29)
        Me.Value_FP_Waypoint7.TabIndex = 2298
        Me.Value_FP_Waypoint7.Text = "WAYPOINT 7"
        Me.Value_FP_Waypoint7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Up_WP7_WD3
        '
        Me.BTN_Up_WP7_WD3.AutoEllipsis = True
        Me.BTN_Up_WP7_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Up_WP7_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Up_WP7_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Up_WP7_WD3.Location = New System.Drawing.Point(682, 314)
        Me.BTN_Up_WP7_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Up_WP7_WD3.Name = "BTN_Up_WP7_WD3"
        Me.BTN_Up_WP7_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Up_WP7_WD3.TabIndex = 2297
        Me.BTN_Up_WP7_WD3.Text = "p"
        Me.BTN_Up_WP7_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Remove_WP6
        '
        Me.BTN_Remove_WP6.BackColor = System.Drawing.Color.Black
        Me.BTN_Remove_WP6.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Remove_WP6.Image = CType(resources.GetObject("BTN_Remove_WP6.Image"), System.Drawing.Image)
        Me.BTN_Remove_WP6.Location = New System.Drawing.Point(1156, 279)
        Me.BTN_Remove_WP6.Name = "BTN_Remove_WP6"
        Me.BTN_Remove_WP6.Size = New System.Drawing.Size(29, 29)
        Me.BTN_Remove_WP6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Remove_WP6.TabIndex = 2291
        Me.BTN_Remove_WP6.TabStop = False
        '
        'BTN_Down_WP6_WD3
        '
        Me.BTN_Down_WP6_WD3.AutoEllipsis = True
        Me.BTN_Down_WP6_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Down_WP6_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Down_WP6_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Down_WP6_WD3.Location = New System.Drawing.Point(709, 279)
        Me.BTN_Down_WP6_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Down_WP6_WD3.Name = "BTN_Down_WP6_WD3"
        Me.BTN_Down_WP6_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Down_WP6_WD3.TabIndex = 2294
        Me.BTN_Down_WP6_WD3.Text = "q"
        Me.BTN_Down_WP6_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FP_Waypoint6
        '
        Me.Value_FP_Waypoint6.AutoEllipsis = True
        Me.Value_FP_Waypoint6.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.Value_FP_Waypoint6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint6.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Value_FP_Waypoint6.Location = New System.Drawing.Point(737, 279)
        Me.Value_FP_Waypoint6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint6.Name = "Value_FP_Waypoint6"
        Me.Value_FP_Waypoint6.Size = New System.Drawing.Size(325, 29)
        Me.Value_FP_Waypoint6.TabIndex = 2293
        Me.Value_FP_Waypoint6.Text = "WAYPOINT 6"
        Me.Value_FP_Waypoint6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Up_WP6_WD3
        '
        Me.BTN_Up_WP6_WD3.AutoEllipsis = True
        Me.BTN_Up_WP6_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Up_WP6_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Up_WP6_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Up_WP6_WD3.Location = New System.Drawing.Point(682, 279)
        Me.BTN_Up_WP6_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Up_WP6_WD3.Name = "BTN_Up_WP6_WD3"
        Me.BTN_Up_WP6_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Up_WP6_WD3.TabIndex = 2292
        Me.BTN_Up_WP6_WD3.Text = "p"
        Me.BTN_Up_WP6_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Remove_WP5
        '
        Me.BTN_Remove_WP5.BackColor = System.Drawing.Color.Black
        Me.BTN_Remove_WP5.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Remove_WP5.Image = CType(resources.GetObject("BTN_Remove_WP5.Image"), System.Drawing.Image)
        Me.BTN_Remove_WP5.Location = New System.Drawing.Point(1156, 244)
        Me.BTN_Remove_WP5.Name = "BTN_Remove_WP5"
        Me.BTN_Remove_WP5.Size = New System.Drawing.Size(29, 29)
        Me.BTN_Remove_WP5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Remove_WP5.TabIndex = 2286
        Me.BTN_Remove_WP5.TabStop = False
        '
        'BTN_Down_WP5_WD3
        '
        Me.BTN_Down_WP5_WD3.AutoEllipsis = True
        Me.BTN_Down_WP5_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Down_WP5_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Down_WP5_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Down_WP5_WD3.Location = New System.Drawing.Point(709, 244)
        Me.BTN_Down_WP5_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Down_WP5_WD3.Name = "BTN_Down_WP5_WD3"
        Me.BTN_Down_WP5_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Down_WP5_WD3.TabIndex = 2289
        Me.BTN_Down_WP5_WD3.Text = "q"
        Me.BTN_Down_WP5_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FP_Waypoint5
        '
        Me.Value_FP_Waypoint5.AutoEllipsis = True
        Me.Value_FP_Waypoint5.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.Value_FP_Waypoint5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint5.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Value_FP_Waypoint5.Location = New System.Drawing.Point(737, 244)
        Me.Value_FP_Waypoint5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint5.Name = "Value_FP_Waypoint5"
        Me.Value_FP_Waypoint5.Size = New System.Drawing.Size(325, 29)
        Me.Value_FP_Waypoint5.TabIndex = 2288
        Me.Value_FP_Waypoint5.Text = "WAYPOINT 5"
        Me.Value_FP_Waypoint5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Up_WP5_WD3
        '
        Me.BTN_Up_WP5_WD3.AutoEllipsis = True
        Me.BTN_Up_WP5_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Up_WP5_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Up_WP5_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Up_WP5_WD3.Location = New System.Drawing.Point(682, 244)
        Me.BTN_Up_WP5_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Up_WP5_WD3.Name = "BTN_Up_WP5_WD3"
        Me.BTN_Up_WP5_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Up_WP5_WD3.TabIndex = 2287
        Me.BTN_Up_WP5_WD3.Text = "p"
        Me.BTN_Up_WP5_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Remove_WP4
        '
        Me.BTN_Remove_WP4.BackColor = System.Drawing.Color.Black
        Me.BTN_Remove_WP4.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Remove_WP4.Image = CType(resources.GetObject("BTN_Remove_WP4.Image"), System.Drawing.Image)
        Me.BTN_Remove_WP4.Location = New System.Drawing.Point(1156, 209)
        Me.BTN_Remove_WP4.Name = "BTN_Remove_WP4"
        Me.BTN_Remove_WP4.Size = New System.Drawing.Size(29, 29)
        Me.BTN_Remove_WP4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Remove_WP4.TabIndex = 2281
        Me.BTN_Remove_WP4.TabStop = False
        '
        'BTN_Down_WP4_WD3
        '
        Me.BTN_Down_WP4_WD3.AutoEllipsis = True
        Me.BTN_Down_WP4_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Down_WP4_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Down_WP4_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Down_WP4_WD3.Location = New System.Drawing.Point(709, 209)
        Me.BTN_Down_WP4_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Down_WP4_WD3.Name = "BTN_Down_WP4_WD3"
        Me.BTN_Down_WP4_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Down_WP4_WD3.TabIndex = 2284
        Me.BTN_Down_WP4_WD3.Text = "q"
        Me.BTN_Down_WP4_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FP_Waypoint4
        '
        Me.Value_FP_Waypoint4.AutoEllipsis = True
        Me.Value_FP_Waypoint4.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.Value_FP_Waypoint4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint4.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Value_FP_Waypoint4.Location = New System.Drawing.Point(737, 209)
        Me.Value_FP_Waypoint4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint4.Name = "Value_FP_Waypoint4"
        Me.Value_FP_Waypoint4.Size = New System.Drawing.Size(325, 29)
        Me.Value_FP_Waypoint4.TabIndex = 2283
        Me.Value_FP_Waypoint4.Text = "WAYPOINT 4"
        Me.Value_FP_Waypoint4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Up_WP4_WD3
        '
        Me.BTN_Up_WP4_WD3.AutoEllipsis = True
        Me.BTN_Up_WP4_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Up_WP4_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Up_WP4_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Up_WP4_WD3.Location = New System.Drawing.Point(682, 209)
        Me.BTN_Up_WP4_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Up_WP4_WD3.Name = "BTN_Up_WP4_WD3"
        Me.BTN_Up_WP4_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Up_WP4_WD3.TabIndex = 2282
        Me.BTN_Up_WP4_WD3.Text = "p"
        Me.BTN_Up_WP4_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Remove_WP3
        '
        Me.BTN_Remove_WP3.BackColor = System.Drawing.Color.Black
        Me.BTN_Remove_WP3.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Remove_WP3.Image = CType(resources.GetObject("BTN_Remove_WP3.Image"), System.Drawing.Image)
        Me.BTN_Remove_WP3.Location = New System.Drawing.Point(1156, 174)
        Me.BTN_Remove_WP3.Name = "BTN_Remove_WP3"
        Me.BTN_Remove_WP3.Size = New System.Drawing.Size(29, 29)
        Me.BTN_Remove_WP3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Remove_WP3.TabIndex = 2276
        Me.BTN_Remove_WP3.TabStop = False
        '
        'BTN_Down_WP3_WD3
        '
        Me.BTN_Down_WP3_WD3.AutoEllipsis = True
        Me.BTN_Down_WP3_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Down_WP3_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Down_WP3_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Down_WP3_WD3.Location = New System.Drawing.Point(709, 174)
        Me.BTN_Down_WP3_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Down_WP3_WD3.Name = "BTN_Down_WP3_WD3"
        Me.BTN_Down_WP3_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Down_WP3_WD3.TabIndex = 2279
        Me.BTN_Down_WP3_WD3.Text = "q"
        Me.BTN_Down_WP3_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FP_Waypoint3
        '
        Me.Value_FP_Waypoint3.AutoEllipsis = True
        Me.Value_FP_Waypoint3.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.Value_FP_Waypoint3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint3.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Value_FP_Waypoint3.Location = New System.Drawing.Point(737, 174)
        Me.Value_FP_Waypoint3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint3.Name = "Value_FP_Waypoint3"
        Me.Value_FP_Waypoint3.Size = New System.Drawing.Size(325, 29)
        Me.Value_FP_Waypoint3.TabIndex = 2278
        Me.Value_FP_Waypoint3.Text = "WAYPOINT 3"
        Me.Value_FP_Waypoint3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Up_WP3_WD3
        '
        Me.BTN_Up_WP3_WD3.AutoEllipsis = True
        Me.BTN_Up_WP3_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Up_WP3_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Up_WP3_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Up_WP3_WD3.Location = New System.Drawing.Point(682, 174)
        Me.BTN_Up_WP3_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Up_WP3_WD3.Name = "BTN_Up_WP3_WD3"
        Me.BTN_Up_WP3_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Up_WP3_WD3.TabIndex = 2277
        Me.BTN_Up_WP3_WD3.Text = "p"
        Me.BTN_Up_WP3_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Remove_WP2
        '
        Me.BTN_Remove_WP2.BackColor = System.Drawing.Color.Black
        Me.BTN_Remove_WP2.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Remove_WP2.Image = CType(resources.GetObject("BTN_Remove_WP2.Image"), System.Drawing.Image)
        Me.BTN_Remove_WP2.Location = New System.Drawing.Point(1156, 139)
        Me.BTN_Remove_WP2.Name = "BTN_Remove_WP2"
        Me.BTN_Remove_WP2.Size = New System.Drawing.Size(29, 29)
        Me.BTN_Remove_WP2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Remove_WP2.TabIndex = 2271
        Me.BTN_Remove_WP2.TabStop = False
        '
        'BTN_Down_WP2_WD3
        '
        Me.BTN_Down_WP2_WD3.AutoEllipsis = True
        Me.BTN_Down_WP2_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Down_WP2_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Down_WP2_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Down_WP2_WD3.Location = New System.Drawing.Point(709, 139)
        Me.BTN_Down_WP2_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Down_WP2_WD3.Name = "BTN_Down_WP2_WD3"
        Me.BTN_Down_WP2_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Down_WP2_WD3.TabIndex = 2274
        Me.BTN_Down_WP2_WD3.Text = "q"
        Me.BTN_Down_WP2_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FP_Waypoint2
        '
        Me.Value_FP_Waypoint2.AutoEllipsis = True
        Me.Value_FP_Waypoint2.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.Value_FP_Waypoint2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint2.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Value_FP_Waypoint2.Location = New System.Drawing.Point(737, 139)
        Me.Value_FP_Waypoint2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint2.Name = "Value_FP_Waypoint2"
        Me.Value_FP_Waypoint2.Size = New System.Drawing.Size(325, 29)
        Me.Value_FP_Waypoint2.TabIndex = 2273
        Me.Value_FP_Waypoint2.Text = "WAYPOINT 2"
        Me.Value_FP_Waypoint2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Up_WP2_WD3
        '
        Me.BTN_Up_WP2_WD3.AutoEllipsis = True
        Me.BTN_Up_WP2_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Up_WP2_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Up_WP2_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Up_WP2_WD3.Location = New System.Drawing.Point(682, 139)
        Me.BTN_Up_WP2_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Up_WP2_WD3.Name = "BTN_Up_WP2_WD3"
        Me.BTN_Up_WP2_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Up_WP2_WD3.TabIndex = 2272
        Me.BTN_Up_WP2_WD3.Text = "p"
        Me.BTN_Up_WP2_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Remove_WP1
        '
        Me.BTN_Remove_WP1.BackColor = System.Drawing.Color.Black
        Me.BTN_Remove_WP1.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Remove_WP1.Image = CType(resources.GetObject("BTN_Remove_WP1.Image"), System.Drawing.Image)
        Me.BTN_Remove_WP1.Location = New System.Drawing.Point(1156, 104)
        Me.BTN_Remove_WP1.Name = "BTN_Remove_WP1"
        Me.BTN_Remove_WP1.Size = New System.Drawing.Size(29, 29)
        Me.BTN_Remove_WP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Remove_WP1.TabIndex = 1778
        Me.BTN_Remove_WP1.TabStop = False
        '
        'BTN_Down_WP1_WD3
        '
        Me.BTN_Down_WP1_WD3.AutoEllipsis = True
        Me.BTN_Down_WP1_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Down_WP1_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Down_WP1_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Down_WP1_WD3.Location = New System.Drawing.Point(709, 104)
        Me.BTN_Down_WP1_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Down_WP1_WD3.Name = "BTN_Down_WP1_WD3"
        Me.BTN_Down_WP1_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Down_WP1_WD3.TabIndex = 2269
        Me.BTN_Down_WP1_WD3.Text = "q"
        Me.BTN_Down_WP1_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FP_Waypoint1
        '
        Me.Value_FP_Waypoint1.AutoEllipsis = True
        Me.Value_FP_Waypoint1.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.Value_FP_Waypoint1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint1.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Value_FP_Waypoint1.Location = New System.Drawing.Point(737, 104)
        Me.Value_FP_Waypoint1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint1.Name = "Value_FP_Waypoint1"
        Me.Value_FP_Waypoint1.Size = New System.Drawing.Size(325, 29)
        Me.Value_FP_Waypoint1.TabIndex = 2268
        Me.Value_FP_Waypoint1.Text = "WAYPOINT 1"
        Me.Value_FP_Waypoint1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Up_WP1_WD3
        '
        Me.BTN_Up_WP1_WD3.AutoEllipsis = True
        Me.BTN_Up_WP1_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Up_WP1_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Up_WP1_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Up_WP1_WD3.Location = New System.Drawing.Point(682, 104)
        Me.BTN_Up_WP1_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Up_WP1_WD3.Name = "BTN_Up_WP1_WD3"
        Me.BTN_Up_WP1_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Up_WP1_WD3.TabIndex = 2267
        Me.BTN_Up_WP1_WD3.Text = "r"
        Me.BTN_Up_WP1_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FP_StartSystem
        '
        Me.Value_FP_StartSystem.AutoEllipsis = True
        Me.Value_FP_StartSystem.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.Value_FP_StartSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_StartSystem.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Value_FP_StartSystem.Location = New System.Drawing.Point(646, 62)
        Me.Value_FP_StartSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_StartSystem.Name = "Value_FP_StartSystem"
        Me.Value_FP_StartSystem.Size = New System.Drawing.Size(417, 29)
        Me.Value_FP_StartSystem.TabIndex = 2266
        Me.Value_FP_StartSystem.Text = "START STAR SYSTEM"
        Me.Value_FP_StartSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TLine_FlightPlan
        '
        Me.TLine_FlightPlan.AutoEllipsis = True
        Me.TLine_FlightPlan.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.TLine_FlightPlan.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TLine_FlightPlan.ForeColor = System.Drawing.Color.Black
        Me.TLine_FlightPlan.Location = New System.Drawing.Point(646, 52)
        Me.TLine_FlightPlan.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TLine_FlightPlan.Name = "TLine_FlightPlan"
        Me.TLine_FlightPlan.Size = New System.Drawing.Size(561, 2)
        Me.TLine_FlightPlan.TabIndex = 2265
        Me.TLine_FlightPlan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_FlightPlan
        '
        Me.TXT_FlightPlan.AutoEllipsis = True
        Me.TXT_FlightPlan.BackColor = System.Drawing.Color.Black
        Me.TXT_FlightPlan.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_FlightPlan.ForeColor = System.Drawing.Color.White
        Me.TXT_FlightPlan.Location = New System.Drawing.Point(646, 20)
        Me.TXT_FlightPlan.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FlightPlan.Name = "TXT_FlightPlan"
        Me.TXT_FlightPlan.Size = New System.Drawing.Size(563, 34)
        Me.TXT_FlightPlan.TabIndex = 2264
        Me.TXT_FlightPlan.Text = "EXPLORATION FLIGHT PLAN"
        Me.TXT_FlightPlan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_AddSystemToDatabase
        '
        Me.BTN_AddSystemToDatabase.AutoEllipsis = True
        Me.BTN_AddSystemToDatabase.BackColor = System.Drawing.Color.Black
        Me.BTN_AddSystemToDatabase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_AddSystemToDatabase.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AddSystemToDatabase.ForeColor = System.Drawing.Color.Gray
        Me.BTN_AddSystemToDatabase.Location = New System.Drawing.Point(272, 529)
        Me.BTN_AddSystemToDatabase.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_AddSystemToDatabase.Name = "BTN_AddSystemToDatabase"
        Me.BTN_AddSystemToDatabase.Size = New System.Drawing.Size(318, 29)
        Me.BTN_AddSystemToDatabase.TabIndex = 2187
        Me.BTN_AddSystemToDatabase.Text = "ADD STAR SYSTEM TO DATABASE"
        Me.BTN_AddSystemToDatabase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemWaypoint
        '
        Me.Value_SystemWaypoint.AutoEllipsis = True
        Me.Value_SystemWaypoint.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.Value_SystemWaypoint.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemWaypoint.ForeColor = System.Drawing.Color.White
        Me.Value_SystemWaypoint.Location = New System.Drawing.Point(272, 245)
        Me.Value_SystemWaypoint.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SystemWaypoint.Name = "Value_SystemWaypoint"
        Me.Value_SystemWaypoint.Size = New System.Drawing.Size(281, 29)
        Me.Value_SystemWaypoint.TabIndex = 2175
        Me.Value_SystemWaypoint.Text = "STAR SYSTEM NAME"
        Me.Value_SystemWaypoint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SystemWaypoint
        '
        Me.TXT_SystemWaypoint.AutoEllipsis = True
        Me.TXT_SystemWaypoint.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemWaypoint.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemWaypoint.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.TXT_SystemWaypoint.Location = New System.Drawing.Point(24, 245)
        Me.TXT_SystemWaypoint.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemWaypoint.Name = "TXT_SystemWaypoint"
        Me.TXT_SystemWaypoint.Size = New System.Drawing.Size(240, 29)
        Me.TXT_SystemWaypoint.TabIndex = 2174
        Me.TXT_SystemWaypoint.Text = "WAYPOINT AT STAR SYSTEM"
        Me.TXT_SystemWaypoint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_ExplorationName
        '
        Me.Value_ExplorationName.AutoEllipsis = True
        Me.Value_ExplorationName.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.Value_ExplorationName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ExplorationName.ForeColor = System.Drawing.Color.White
        Me.Value_ExplorationName.Location = New System.Drawing.Point(272, 62)
        Me.Value_ExplorationName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ExplorationName.Name = "Value_ExplorationName"
        Me.Value_ExplorationName.Size = New System.Drawing.Size(281, 29)
        Me.Value_ExplorationName.TabIndex = 2173
        Me.Value_ExplorationName.Text = "EXPLORATION NAME"
        Me.Value_ExplorationName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_ExplorationName
        '
        Me.TXT_ExplorationName.AutoEllipsis = True
        Me.TXT_ExplorationName.BackColor = System.Drawing.Color.Black
        Me.TXT_ExplorationName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ExplorationName.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.TXT_ExplorationName.Location = New System.Drawing.Point(24, 62)
        Me.TXT_ExplorationName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ExplorationName.Name = "TXT_ExplorationName"
        Me.TXT_ExplorationName.Size = New System.Drawing.Size(240, 29)
        Me.TXT_ExplorationName.TabIndex = 2172
        Me.TXT_ExplorationName.Text = "EXPLORATION NAME"
        Me.TXT_ExplorationName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_ExplorationSystemInfo
        '
        Me.Panel_ExplorationSystemInfo.BackColor = System.Drawing.Color.Black
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.BTN_SaveNotes)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Distance5)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Class5)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Value5)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Name5)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Back5)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Pic5)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Distance4)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Class4)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Value4)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Name4)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Back4)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Pic4)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Distance3)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Class3)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Value3)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Name3)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Back3)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Pic3)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Distance2)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Class2)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Value2)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Name2)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Back2)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Pic2)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Distance1)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Class1)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_NoImage)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Value1)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Name1)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SB_Content)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Back1)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.SSC_Pic1)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label336)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_SystemContent)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_SystemNotes)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label215)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_SystemNotes)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label228)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_NumberEarth)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_NumberEarth)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label234)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_NumberTerra)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_NumberTerra)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label238)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_NumberPlanets)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_NumberPlanets)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label247)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_SystemTime)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_SystemTime)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label264)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label266)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label267)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label268)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_DistanceSol)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_DistanceSol)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label271)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_DistanceGalCore)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_DistanceGalCore)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label274)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_DistanceLastWP)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_DistanceLastWP)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.BTN_AddSystemMap)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label279)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_TimeStats2)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label283)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label284)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_DestinationBoard)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_SystemValue)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_SystemValue)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label288)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label291)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label292)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_NumberStars)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label294)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_SystemVisited)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_SystemCoords)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_DistanceJumped)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_SystemVisited)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.PIC_SystemMap)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_SystemName)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_DistanceJumped)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Label303)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_NumberStars)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_DistanceEnd)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_DistanceNextWP)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_DistanceNextWP)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_DistanceStart)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_DistanceStart)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_DistanceEnd)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.Value_SystemExtent)
        Me.Panel_ExplorationSystemInfo.Controls.Add(Me.TXT_SystemExtent)
        Me.Panel_ExplorationSystemInfo.ForeColor = System.Drawing.Color.White
        Me.Panel_ExplorationSystemInfo.Location = New System.Drawing.Point(398, 265)
        Me.Panel_ExplorationSystemInfo.Name = "Panel_ExplorationSystemInfo"
        Me.Panel_ExplorationSystemInfo.Size = New System.Drawing.Size(1232, 618)
        Me.Panel_ExplorationSystemInfo.TabIndex = 2172
        Me.Panel_ExplorationSystemInfo.Visible = False
        '
        'BTN_SaveNotes
        '
        Me.BTN_SaveNotes.AutoEllipsis = True
        Me.BTN_SaveNotes.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.BTN_SaveNotes.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SaveNotes.ForeColor = System.Drawing.Color.Black
        Me.BTN_SaveNotes.Location = New System.Drawing.Point(834, 588)
        Me.BTN_SaveNotes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_SaveNotes.Name = "BTN_SaveNotes"
        Me.BTN_SaveNotes.Size = New System.Drawing.Size(394, 20)
        Me.BTN_SaveNotes.TabIndex = 2464
        Me.BTN_SaveNotes.Text = "SAVE CHANGES"
        Me.BTN_SaveNotes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSC_Distance5
        '
        Me.SSC_Distance5.AutoEllipsis = True
        Me.SSC_Distance5.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Distance5.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Distance5.ForeColor = System.Drawing.Color.White
        Me.SSC_Distance5.Location = New System.Drawing.Point(63, 597)
        Me.SSC_Distance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Distance5.Name = "SSC_Distance5"
        Me.SSC_Distance5.Size = New System.Drawing.Size(118, 17)
        Me.SSC_Distance5.TabIndex = 2461
        Me.SSC_Distance5.Text = "00.000 LS"
        Me.SSC_Distance5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'SSC_Class5
        '
        Me.SSC_Class5.AutoEllipsis = True
        Me.SSC_Class5.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Class5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Class5.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.SSC_Class5.Location = New System.Drawing.Point(63, 584)
        Me.SSC_Class5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Class5.Name = "SSC_Class5"
        Me.SSC_Class5.Size = New System.Drawing.Size(319, 17)
        Me.SSC_Class5.TabIndex = 2462
        Me.SSC_Class5.Text = "GAS GIANT WITH AMMONIA BASED LIFE"
        Me.SSC_Class5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSC_Value5
        '
        Me.SSC_Value5.AutoEllipsis = True
        Me.SSC_Value5.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Value5.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Value5.ForeColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.SSC_Value5.Location = New System.Drawing.Point(229, 597)
        Me.SSC_Value5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Value5.Name = "SSC_Value5"
        Me.SSC_Value5.Size = New System.Drawing.Size(153, 17)
        Me.SSC_Value5.TabIndex = 2463
        Me.SSC_Value5.Text = "000.000 CR."
        Me.SSC_Value5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'SSC_Name5
        '
        Me.SSC_Name5.AutoEllipsis = True
        Me.SSC_Name5.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Name5.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Name5.ForeColor = System.Drawing.Color.White
        Me.SSC_Name5.Location = New System.Drawing.Point(63, 566)
        Me.SSC_Name5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Name5.Name = "SSC_Name5"
        Me.SSC_Name5.Size = New System.Drawing.Size(319, 20)
        Me.SSC_Name5.TabIndex = 2460
        Me.SSC_Name5.Text = "STAR/PLANET NAME"
        Me.SSC_Name5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSC_Back5
        '
        Me.SSC_Back5.AutoEllipsis = True
        Me.SSC_Back5.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Back5.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Back5.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.SSC_Back5.Location = New System.Drawing.Point(63, 566)
        Me.SSC_Back5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Back5.Name = "SSC_Back5"
        Me.SSC_Back5.Size = New System.Drawing.Size(319, 48)
        Me.SSC_Back5.TabIndex = 2459
        Me.SSC_Back5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSC_Pic5
        '
        Me.SSC_Pic5.BackColor = System.Drawing.Color.Black
        Me.SSC_Pic5.Cursor = System.Windows.Forms.Cursors.Default
        Me.SSC_Pic5.Location = New System.Drawing.Point(8, 566)
        Me.SSC_Pic5.Name = "SSC_Pic5"
        Me.SSC_Pic5.Size = New System.Drawing.Size(48, 48)
        Me.SSC_Pic5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSC_Pic5.TabIndex = 2458
        Me.SSC_Pic5.TabStop = False
        '
        'SSC_Distance4
        '
        Me.SSC_Distance4.AutoEllipsis = True
        Me.SSC_Distance4.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Distance4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Distance4.ForeColor = System.Drawing.Color.White
        Me.SSC_Distance4.Location = New System.Drawing.Point(63, 543)
        Me.SSC_Distance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Distance4.Name = "SSC_Distance4"
        Me.SSC_Distance4.Size = New System.Drawing.Size(118, 17)
        Me.SSC_Distance4.TabIndex = 2455
        Me.SSC_Distance4.Text = "00.000 LS"
        Me.SSC_Distance4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'SSC_Class4
        '
        Me.SSC_Class4.AutoEllipsis = True
        Me.SSC_Class4.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Class4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Class4.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.SSC_Class4.Location = New System.Drawing.Point(63, 530)
        Me.SSC_Class4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Class4.Name = "SSC_Class4"
        Me.SSC_Class4.Size = New System.Drawing.Size(319, 17)
        Me.SSC_Class4.TabIndex = 2456
        Me.SSC_Class4.Text = "GAS GIANT WITH AMMONIA BASED LIFE"
        Me.SSC_Class4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSC_Value4
        '
        Me.SSC_Value4.AutoEllipsis = True
        Me.SSC_Value4.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Value4.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Value4.ForeColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.SSC_Value4.Location = New System.Drawing.Point(229, 543)
        Me.SSC_Value4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Value4.Name = "SSC_Value4"
        Me.SSC_Value4.Size = New System.Drawing.Size(153, 17)
        Me.SSC_Value4.TabIndex = 2457
        Me.SSC_Value4.Text = "000.000 CR."
        Me.SSC_Value4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'SSC_Name4
        '
        Me.SSC_Name4.AutoEllipsis = True
        Me.SSC_Name4.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Name4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Name4.ForeColor = System.Drawing.Color.White
        Me.SSC_Name4.Location = New System.Drawing.Point(63, 512)
        Me.SSC_Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Name4.Name = "SSC_Name4"
        Me.SSC_Name4.Size = New System.Drawing.Size(319, 20)
        Me.SSC_Name4.TabIndex = 2454
        Me.SSC_Name4.Text = "STAR/PLANET NAME"
        Me.SSC_Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSC_Back4
        '
        Me.SSC_Back4.AutoEllipsis = True
        Me.SSC_Back4.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Back4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Back4.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.SSC_Back4.Location = New System.Drawing.Point(63, 512)
        Me.SSC_Back4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Back4.Name = "SSC_Back4"
        Me.SSC_Back4.Size = New System.Drawing.Size(319, 48)
        Me.SSC_Back4.TabIndex = 2453
        Me.SSC_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSC_Pic4
        '
        Me.SSC_Pic4.BackColor = System.Drawing.Color.Black
        Me.SSC_Pic4.Cursor = System.Windows.Forms.Cursors.Default
        Me.SSC_Pic4.Location = New System.Drawing.Point(8, 512)
        Me.SSC_Pic4.Name = "SSC_Pic4"
        Me.SSC_Pic4.Size = New System.Drawing.Size(48, 48)
        Me.SSC_Pic4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSC_Pic4.TabIndex = 2452
        Me.SSC_Pic4.TabStop = False
        '
        'SSC_Distance3
        '
        Me.SSC_Distance3.AutoEllipsis = True
        Me.SSC_Distance3.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Distance3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Distance3.ForeColor = System.Drawing.Color.White
        Me.SSC_Distance3.Location = New System.Drawing.Point(63, 489)
        Me.SSC_Distance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Distance3.Name = "SSC_Distance3"
        Me.SSC_Distance3.Size = New System.Drawing.Size(118, 17)
        Me.SSC_Distance3.TabIndex = 2449
        Me.SSC_Distance3.Text = "00.000 LS"
        Me.SSC_Distance3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'SSC_Class3
        '
        Me.SSC_Class3.AutoEllipsis = True
        Me.SSC_Class3.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Class3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Class3.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.SSC_Class3.Location = New System.Drawing.Point(63, 476)
        Me.SSC_Class3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Class3.Name = "SSC_Class3"
        Me.SSC_Class3.Size = New System.Drawing.Size(319, 17)
        Me.SSC_Class3.TabIndex = 2450
        Me.SSC_Class3.Text = "GAS GIANT WITH AMMONIA BASED LIFE"
        Me.SSC_Class3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSC_Value3
        '
        Me.SSC_Value3.AutoEllipsis = True
        Me.SSC_Value3.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Value3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Value3.ForeColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.SSC_Value3.Location = New System.Drawing.Point(229, 489)
        Me.SSC_Value3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Value3.Name = "SSC_Value3"
        Me.SSC_Value3.Size = New System.Drawing.Size(153, 17)
        Me.SSC_Value3.TabIndex = 2451
        Me.SSC_Value3.Text = "000.000 CR."
        Me.SSC_Value3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'SSC_Name3
        '
        Me.SSC_Name3.AutoEllipsis = True
        Me.SSC_Name3.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Name3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Name3.ForeColor = System.Drawing.Color.White
        Me.SSC_Name3.Location = New System.Drawing.Point(63, 458)
        Me.SSC_Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Name3.Name = "SSC_Name3"
        Me.SSC_Name3.Size = New System.Drawing.Size(319, 20)
        Me.SSC_Name3.TabIndex = 2448
        Me.SSC_Name3.Text = "STAR/PLANET NAME"
        Me.SSC_Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSC_Back3
        '
        Me.SSC_Back3.AutoEllipsis = True
        Me.SSC_Back3.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Back3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Back3.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.SSC_Back3.Location = New System.Drawing.Point(63, 458)
        Me.SSC_Back3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Back3.Name = "SSC_Back3"
        Me.SSC_Back3.Size = New System.Drawing.Size(319, 48)
        Me.SSC_Back3.TabIndex = 2447
        Me.SSC_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSC_Pic3
        '
        Me.SSC_Pic3.BackColor = System.Drawing.Color.Black
        Me.SSC_Pic3.Cursor = System.Windows.Forms.Cursors.Default
        Me.SSC_Pic3.Location = New System.Drawing.Point(8, 458)
        Me.SSC_Pic3.Name = "SSC_Pic3"
        Me.SSC_Pic3.Size = New System.Drawing.Size(48, 48)
        Me.SSC_Pic3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSC_Pic3.TabIndex = 2446
        Me.SSC_Pic3.TabStop = False
        '
        'SSC_Distance2
        '
        Me.SSC_Distance2.AutoEllipsis = True
        Me.SSC_Distance2.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Distance2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Distance2.ForeColor = System.Drawing.Color.White
        Me.SSC_Distance2.Location = New System.Drawing.Point(63, 435)
        Me.SSC_Distance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Distance2.Name = "SSC_Distance2"
        Me.SSC_Distance2.Size = New System.Drawing.Size(118, 17)
        Me.SSC_Distance2.TabIndex = 2443
        Me.SSC_Distance2.Text = "00.000 LS"
        Me.SSC_Distance2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'SSC_Class2
        '
        Me.SSC_Class2.AutoEllipsis = True
        Me.SSC_Class2.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Class2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Class2.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.SSC_Class2.Location = New System.Drawing.Point(63, 422)
        Me.SSC_Class2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Class2.Name = "SSC_Class2"
        Me.SSC_Class2.Size = New System.Drawing.Size(319, 17)
        Me.SSC_Class2.TabIndex = 2444
        Me.SSC_Class2.Text = "GAS GIANT WITH AMMONIA BASED LIFE"
        Me.SSC_Class2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSC_Value2
        '
        Me.SSC_Value2.AutoEllipsis = True
        Me.SSC_Value2.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Value2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Value2.ForeColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.SSC_Value2.Location = New System.Drawing.Point(229, 435)
        Me.SSC_Value2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Value2.Name = "SSC_Value2"
        Me.SSC_Value2.Size = New System.Drawing.Size(153, 17)
        Me.SSC_Value2.TabIndex = 2445
        Me.SSC_Value2.Text = "000.000 CR."
        Me.SSC_Value2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'SSC_Name2
        '
        Me.SSC_Name2.AutoEllipsis = True
        Me.SSC_Name2.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Name2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Name2.ForeColor = System.Drawing.Color.White
        Me.SSC_Name2.Location = New System.Drawing.Point(63, 404)
        Me.SSC_Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Name2.Name = "SSC_Name2"
        Me.SSC_Name2.Size = New System.Drawing.Size(319, 20)
        Me.SSC_Name2.TabIndex = 2442
        Me.SSC_Name2.Text = "STAR/PLANET NAME"
        Me.SSC_Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSC_Back2
        '
        Me.SSC_Back2.AutoEllipsis = True
        Me.SSC_Back2.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Back2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Back2.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.SSC_Back2.Location = New System.Drawing.Point(63, 404)
        Me.SSC_Back2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Back2.Name = "SSC_Back2"
        Me.SSC_Back2.Size = New System.Drawing.Size(319, 48)
        Me.SSC_Back2.TabIndex = 2441
        Me.SSC_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSC_Pic2
        '
        Me.SSC_Pic2.BackColor = System.Drawing.Color.Black
        Me.SSC_Pic2.Cursor = System.Windows.Forms.Cursors.Default
        Me.SSC_Pic2.Location = New System.Drawing.Point(8, 404)
        Me.SSC_Pic2.Name = "SSC_Pic2"
        Me.SSC_Pic2.Size = New System.Drawing.Size(48, 48)
        Me.SSC_Pic2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSC_Pic2.TabIndex = 2440
        Me.SSC_Pic2.TabStop = False
        '
        'SSC_Distance1
        '
        Me.SSC_Distance1.AutoEllipsis = True
        Me.SSC_Distance1.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Distance1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Distance1.ForeColor = System.Drawing.Color.White
        Me.SSC_Distance1.Location = New System.Drawing.Point(63, 381)
        Me.SSC_Distance1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Distance1.Name = "SSC_Distance1"
        Me.SSC_Distance1.Size = New System.Drawing.Size(118, 17)
        Me.SSC_Distance1.TabIndex = 2434
        Me.SSC_Distance1.Text = "00.000 LS"
        Me.SSC_Distance1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'SSC_Class1
        '
        Me.SSC_Class1.AutoEllipsis = True
        Me.SSC_Class1.BackColor = System.Drawing.Color.FromArgb(64, 32, 16)
        Me.SSC_Class1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSC_Class1.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.SSC_Class1.Location = New System.Drawing.Point(63, 368)
        Me.SSC_Class1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSC_Class1.Name = "SSC_Class1"
        Me.SSC_Class1.Size = New System.Drawing.Size(319, 17)
        Me.SSC_Class1.TabIndex = 2437
        Me.SSC_Class1.Text = "GAS GIANT WITH AMMONIA BASED LIFE"
        Me.SSC_Class1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_NoImage
        '
        Me.TXT_NoImage.AutoEllipsis = True
        Me.TXT_NoImage.BackColor = System.Drawing.Color.Black
    End Sub

End Class
