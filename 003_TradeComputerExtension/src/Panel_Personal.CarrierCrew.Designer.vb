Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart18()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Personal))
        Me.Bounties_Distance4.Name = "Bounties_Distance4"
        Me.Bounties_Distance4.Size = New System.Drawing.Size(182, 31)
        Me.Bounties_Distance4.TabIndex = 2230
        Me.Bounties_Distance4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Distance4.Visible = False
        '
        'Bounties_Reward4
        '
        Me.Bounties_Reward4.AutoEllipsis = True
        Me.Bounties_Reward4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Reward4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Reward4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_Reward4.Location = New System.Drawing.Point(711, 286)
        Me.Bounties_Reward4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Reward4.Name = "Bounties_Reward4"
        Me.Bounties_Reward4.Size = New System.Drawing.Size(212, 31)
        Me.Bounties_Reward4.TabIndex = 2231
        Me.Bounties_Reward4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Reward4.Visible = False
        '
        'Bounties_FactionName4
        '
        Me.Bounties_FactionName4.AutoEllipsis = True
        Me.Bounties_FactionName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_FactionName4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_FactionName4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_FactionName4.Location = New System.Drawing.Point(26, 286)
        Me.Bounties_FactionName4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_FactionName4.Name = "Bounties_FactionName4"
        Me.Bounties_FactionName4.Size = New System.Drawing.Size(576, 31)
        Me.Bounties_FactionName4.TabIndex = 2226
        Me.Bounties_FactionName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_FactionName4.Visible = False
        '
        'Bounties_System4
        '
        Me.Bounties_System4.AutoEllipsis = True
        Me.Bounties_System4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_System4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_System4.ForeColor = System.Drawing.Color.White
        Me.Bounties_System4.Location = New System.Drawing.Point(26, 317)
        Me.Bounties_System4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_System4.Name = "Bounties_System4"
        Me.Bounties_System4.Size = New System.Drawing.Size(741, 31)
        Me.Bounties_System4.TabIndex = 2229
        Me.Bounties_System4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_System4.Visible = False
        '
        'Bounties_Distance3
        '
        Me.Bounties_Distance3.AutoEllipsis = True
        Me.Bounties_Distance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Distance3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Distance3.ForeColor = System.Drawing.Color.White
        Me.Bounties_Distance3.Location = New System.Drawing.Point(741, 248)
        Me.Bounties_Distance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Distance3.Name = "Bounties_Distance3"
        Me.Bounties_Distance3.Size = New System.Drawing.Size(182, 31)
        Me.Bounties_Distance3.TabIndex = 2224
        Me.Bounties_Distance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Distance3.Visible = False
        '
        'Bounties_Reward3
        '
        Me.Bounties_Reward3.AutoEllipsis = True
        Me.Bounties_Reward3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Reward3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Reward3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_Reward3.Location = New System.Drawing.Point(711, 217)
        Me.Bounties_Reward3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Reward3.Name = "Bounties_Reward3"
        Me.Bounties_Reward3.Size = New System.Drawing.Size(212, 31)
        Me.Bounties_Reward3.TabIndex = 2225
        Me.Bounties_Reward3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Reward3.Visible = False
        '
        'Bounties_FactionName3
        '
        Me.Bounties_FactionName3.AutoEllipsis = True
        Me.Bounties_FactionName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_FactionName3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_FactionName3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_FactionName3.Location = New System.Drawing.Point(26, 217)
        Me.Bounties_FactionName3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_FactionName3.Name = "Bounties_FactionName3"
        Me.Bounties_FactionName3.Size = New System.Drawing.Size(576, 31)
        Me.Bounties_FactionName3.TabIndex = 2220
        Me.Bounties_FactionName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_FactionName3.Visible = False
        '
        'Bounties_System3
        '
        Me.Bounties_System3.AutoEllipsis = True
        Me.Bounties_System3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_System3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_System3.ForeColor = System.Drawing.Color.White
        Me.Bounties_System3.Location = New System.Drawing.Point(26, 248)
        Me.Bounties_System3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_System3.Name = "Bounties_System3"
        Me.Bounties_System3.Size = New System.Drawing.Size(741, 31)
        Me.Bounties_System3.TabIndex = 2223
        Me.Bounties_System3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_System3.Visible = False
        '
        'Bounties_Distance2
        '
        Me.Bounties_Distance2.AutoEllipsis = True
        Me.Bounties_Distance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Distance2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Distance2.ForeColor = System.Drawing.Color.White
        Me.Bounties_Distance2.Location = New System.Drawing.Point(741, 178)
        Me.Bounties_Distance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Distance2.Name = "Bounties_Distance2"
        Me.Bounties_Distance2.Size = New System.Drawing.Size(182, 31)
        Me.Bounties_Distance2.TabIndex = 2218
        Me.Bounties_Distance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Distance2.Visible = False
        '
        'Bounties_Reward2
        '
        Me.Bounties_Reward2.AutoEllipsis = True
        Me.Bounties_Reward2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Reward2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Reward2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_Reward2.Location = New System.Drawing.Point(711, 148)
        Me.Bounties_Reward2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Reward2.Name = "Bounties_Reward2"
        Me.Bounties_Reward2.Size = New System.Drawing.Size(212, 31)
        Me.Bounties_Reward2.TabIndex = 2219
        Me.Bounties_Reward2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Reward2.Visible = False
        '
        'Bounties_FactionName2
        '
        Me.Bounties_FactionName2.AutoEllipsis = True
        Me.Bounties_FactionName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_FactionName2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_FactionName2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_FactionName2.Location = New System.Drawing.Point(26, 148)
        Me.Bounties_FactionName2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_FactionName2.Name = "Bounties_FactionName2"
        Me.Bounties_FactionName2.Size = New System.Drawing.Size(576, 31)
        Me.Bounties_FactionName2.TabIndex = 2214
        Me.Bounties_FactionName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_FactionName2.Visible = False
        '
        'Bounties_System2
        '
        Me.Bounties_System2.AutoEllipsis = True
        Me.Bounties_System2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_System2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_System2.ForeColor = System.Drawing.Color.White
        Me.Bounties_System2.Location = New System.Drawing.Point(26, 178)
        Me.Bounties_System2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_System2.Name = "Bounties_System2"
        Me.Bounties_System2.Size = New System.Drawing.Size(741, 31)
        Me.Bounties_System2.TabIndex = 2217
        Me.Bounties_System2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_System2.Visible = False
        '
        'Bounties_Distance1
        '
        Me.Bounties_Distance1.AutoEllipsis = True
        Me.Bounties_Distance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Distance1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Distance1.ForeColor = System.Drawing.Color.White
        Me.Bounties_Distance1.Location = New System.Drawing.Point(741, 109)
        Me.Bounties_Distance1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Distance1.Name = "Bounties_Distance1"
        Me.Bounties_Distance1.Size = New System.Drawing.Size(182, 31)
        Me.Bounties_Distance1.TabIndex = 2212
        Me.Bounties_Distance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Distance1.Visible = False
        '
        'Bounties_Reward1
        '
        Me.Bounties_Reward1.AutoEllipsis = True
        Me.Bounties_Reward1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Reward1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Reward1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_Reward1.Location = New System.Drawing.Point(711, 78)
        Me.Bounties_Reward1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Reward1.Name = "Bounties_Reward1"
        Me.Bounties_Reward1.Size = New System.Drawing.Size(212, 31)
        Me.Bounties_Reward1.TabIndex = 2213
        Me.Bounties_Reward1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bounties_Reward1.Visible = False
        '
        'SB_Bounties
        '
        Me.SB_Bounties.LargeChange = 1
        Me.SB_Bounties.Location = New System.Drawing.Point(1076, 78)
        Me.SB_Bounties.Name = "SB_Bounties"
        Me.SB_Bounties.Size = New System.Drawing.Size(14, 892)
        Me.SB_Bounties.TabIndex = 2207
        '
        'Bounties_FactionName1
        '
        Me.Bounties_FactionName1.AutoEllipsis = True
        Me.Bounties_FactionName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_FactionName1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_FactionName1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bounties_FactionName1.Location = New System.Drawing.Point(26, 78)
        Me.Bounties_FactionName1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_FactionName1.Name = "Bounties_FactionName1"
        Me.Bounties_FactionName1.Size = New System.Drawing.Size(678, 31)
        Me.Bounties_FactionName1.TabIndex = 2208
        Me.Bounties_FactionName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_FactionName1.Visible = False
        '
        'Bounties_System1
        '
        Me.Bounties_System1.AutoEllipsis = True
        Me.Bounties_System1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_System1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_System1.ForeColor = System.Drawing.Color.White
        Me.Bounties_System1.Location = New System.Drawing.Point(26, 109)
        Me.Bounties_System1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_System1.Name = "Bounties_System1"
        Me.Bounties_System1.Size = New System.Drawing.Size(699, 31)
        Me.Bounties_System1.TabIndex = 2211
        Me.Bounties_System1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bounties_System1.Visible = False
        '
        'Bounties_Back13
        '
        Me.Bounties_Back13.AutoEllipsis = True
        Me.Bounties_Back13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Back13.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Back13.ForeColor = System.Drawing.Color.Black
        Me.Bounties_Back13.Location = New System.Drawing.Point(20, 909)
        Me.Bounties_Back13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Back13.Name = "Bounties_Back13"
        Me.Bounties_Back13.Size = New System.Drawing.Size(1046, 62)
        Me.Bounties_Back13.TabIndex = 2282
        Me.Bounties_Back13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Bounties_Back13.Visible = False
        '
        'Bounties_Back12
        '
        Me.Bounties_Back12.AutoEllipsis = True
        Me.Bounties_Back12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Back12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Back12.ForeColor = System.Drawing.Color.Black
        Me.Bounties_Back12.Location = New System.Drawing.Point(20, 840)
        Me.Bounties_Back12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Back12.Name = "Bounties_Back12"
        Me.Bounties_Back12.Size = New System.Drawing.Size(1046, 62)
        Me.Bounties_Back12.TabIndex = 2276
        Me.Bounties_Back12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Bounties_Back12.Visible = False
        '
        'Bounties_Back11
        '
        Me.Bounties_Back11.AutoEllipsis = True
        Me.Bounties_Back11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Back11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Back11.ForeColor = System.Drawing.Color.Black
        Me.Bounties_Back11.Location = New System.Drawing.Point(20, 771)
        Me.Bounties_Back11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Back11.Name = "Bounties_Back11"
        Me.Bounties_Back11.Size = New System.Drawing.Size(1046, 62)
        Me.Bounties_Back11.TabIndex = 2270
        Me.Bounties_Back11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Bounties_Back11.Visible = False
        '
        'Bounties_Back10
        '
        Me.Bounties_Back10.AutoEllipsis = True
        Me.Bounties_Back10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Back10.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Back10.ForeColor = System.Drawing.Color.Black
        Me.Bounties_Back10.Location = New System.Drawing.Point(20, 702)
        Me.Bounties_Back10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Back10.Name = "Bounties_Back10"
        Me.Bounties_Back10.Size = New System.Drawing.Size(1046, 62)
        Me.Bounties_Back10.TabIndex = 2264
        Me.Bounties_Back10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Bounties_Back10.Visible = False
        '
        'Bounties_Back9
        '
        Me.Bounties_Back9.AutoEllipsis = True
        Me.Bounties_Back9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Back9.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Back9.ForeColor = System.Drawing.Color.Black
        Me.Bounties_Back9.Location = New System.Drawing.Point(20, 632)
        Me.Bounties_Back9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Back9.Name = "Bounties_Back9"
        Me.Bounties_Back9.Size = New System.Drawing.Size(1046, 62)
        Me.Bounties_Back9.TabIndex = 2258
        Me.Bounties_Back9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Bounties_Back9.Visible = False
        '
        'Bounties_Back8
        '
        Me.Bounties_Back8.AutoEllipsis = True
        Me.Bounties_Back8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Back8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Back8.ForeColor = System.Drawing.Color.Black
        Me.Bounties_Back8.Location = New System.Drawing.Point(20, 563)
        Me.Bounties_Back8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Back8.Name = "Bounties_Back8"
        Me.Bounties_Back8.Size = New System.Drawing.Size(1046, 62)
        Me.Bounties_Back8.TabIndex = 2252
        Me.Bounties_Back8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Bounties_Back8.Visible = False
        '
        'Bounties_Back7
        '
        Me.Bounties_Back7.AutoEllipsis = True
        Me.Bounties_Back7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Back7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Back7.ForeColor = System.Drawing.Color.Black
        Me.Bounties_Back7.Location = New System.Drawing.Point(20, 494)
        Me.Bounties_Back7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Back7.Name = "Bounties_Back7"
        Me.Bounties_Back7.Size = New System.Drawing.Size(1046, 62)
        Me.Bounties_Back7.TabIndex = 2246
        Me.Bounties_Back7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Bounties_Back7.Visible = False
        '
        'Bounties_Back6
        '
        Me.Bounties_Back6.AutoEllipsis = True
        Me.Bounties_Back6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Back6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Back6.ForeColor = System.Drawing.Color.Black
        Me.Bounties_Back6.Location = New System.Drawing.Point(20, 425)
        Me.Bounties_Back6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Back6.Name = "Bounties_Back6"
        Me.Bounties_Back6.Size = New System.Drawing.Size(1046, 62)
        Me.Bounties_Back6.TabIndex = 2240
        Me.Bounties_Back6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Bounties_Back6.Visible = False
        '
        'Bounties_Back5
        '
        Me.Bounties_Back5.AutoEllipsis = True
        Me.Bounties_Back5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Back5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Back5.ForeColor = System.Drawing.Color.Black
        Me.Bounties_Back5.Location = New System.Drawing.Point(20, 355)
        Me.Bounties_Back5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Back5.Name = "Bounties_Back5"
        Me.Bounties_Back5.Size = New System.Drawing.Size(1046, 62)
        Me.Bounties_Back5.TabIndex = 2234
        Me.Bounties_Back5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Bounties_Back5.Visible = False
        '
        'Bounties_Back4
        '
        Me.Bounties_Back4.AutoEllipsis = True
        Me.Bounties_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Back4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Back4.ForeColor = System.Drawing.Color.Black
        Me.Bounties_Back4.Location = New System.Drawing.Point(20, 286)
        Me.Bounties_Back4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Back4.Name = "Bounties_Back4"
        Me.Bounties_Back4.Size = New System.Drawing.Size(1046, 62)
        Me.Bounties_Back4.TabIndex = 2228
        Me.Bounties_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Bounties_Back4.Visible = False
        '
        'Bounties_Back3
        '
        Me.Bounties_Back3.AutoEllipsis = True
        Me.Bounties_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Back3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Back3.ForeColor = System.Drawing.Color.Black
        Me.Bounties_Back3.Location = New System.Drawing.Point(20, 217)
        Me.Bounties_Back3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Back3.Name = "Bounties_Back3"
        Me.Bounties_Back3.Size = New System.Drawing.Size(1046, 62)
        Me.Bounties_Back3.TabIndex = 2222
        Me.Bounties_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Bounties_Back3.Visible = False
        '
        'Bounties_Back2
        '
        Me.Bounties_Back2.AutoEllipsis = True
        Me.Bounties_Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Back2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Back2.ForeColor = System.Drawing.Color.Black
        Me.Bounties_Back2.Location = New System.Drawing.Point(20, 148)
        Me.Bounties_Back2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Back2.Name = "Bounties_Back2"
        Me.Bounties_Back2.Size = New System.Drawing.Size(1046, 62)
        Me.Bounties_Back2.TabIndex = 2216
        Me.Bounties_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Bounties_Back2.Visible = False
        '
        'Bounties_Back1
        '
        Me.Bounties_Back1.AutoEllipsis = True
        Me.Bounties_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Bounties_Back1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bounties_Back1.ForeColor = System.Drawing.Color.Black
        Me.Bounties_Back1.Location = New System.Drawing.Point(20, 78)
        Me.Bounties_Back1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bounties_Back1.Name = "Bounties_Back1"
        Me.Bounties_Back1.Size = New System.Drawing.Size(1046, 62)
        Me.Bounties_Back1.TabIndex = 2210
        Me.Bounties_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Bounties_Back1.Visible = False
        '
        'FRM_FleetCarrier
        '
        Me.FRM_FleetCarrier.BackColor = System.Drawing.Color.Black
        Me.FRM_FleetCarrier.Controls.Add(Me.Status_CarrierCrewFuel)
        Me.FRM_FleetCarrier.Controls.Add(Me.Status_CarrierCrewOutfitting)
        Me.FRM_FleetCarrier.Controls.Add(Me.Status_CarrierCrewExploration)
        Me.FRM_FleetCarrier.Controls.Add(Me.Status_CarrierCrewShipyard)
        Me.FRM_FleetCarrier.Controls.Add(Me.Status_CarrierCrewVoucher)
        Me.FRM_FleetCarrier.Controls.Add(Me.Status_CarrierCrewBlackmarket)
        Me.FRM_FleetCarrier.Controls.Add(Me.Status_CarrierCrewCommodities)
        Me.FRM_FleetCarrier.Controls.Add(Me.Status_CarrierCrewRepair)
        Me.FRM_FleetCarrier.Controls.Add(Me.Status_CarrierCrewRearm)
        Me.FRM_FleetCarrier.Controls.Add(Me.Status_CarrierCrewRefuel)
        Me.FRM_FleetCarrier.Controls.Add(Me.Status_CarrierCrewCaptain)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierCrewFuel)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierCrewFuel)
        Me.FRM_FleetCarrier.Controls.Add(Me.PIC_CarrierCrewFuel)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierCrewOutfitting)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierCrewOutfitting)
        Me.FRM_FleetCarrier.Controls.Add(Me.PIC_CarrierCrewOutfitting)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierCrewExploration)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierCrewExploration)
        Me.FRM_FleetCarrier.Controls.Add(Me.PIC_CarrierCrewExploration)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierCrewShipyard)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierCrewShipyard)
        Me.FRM_FleetCarrier.Controls.Add(Me.PIC_CarrierCrewShipyard)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierCrewVoucher)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierCrewVoucher)
        Me.FRM_FleetCarrier.Controls.Add(Me.PIC_CarrierCrewVoucher)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierCrewBackmarket)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierCrewBlackmarket)
        Me.FRM_FleetCarrier.Controls.Add(Me.PIC_CarrierCrewBlackmarket)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierCrewCommodities)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierCrewCommodities)
        Me.FRM_FleetCarrier.Controls.Add(Me.PIC_CarrierCrewCommodities)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierCrewRepair)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierCrewRepair)
        Me.FRM_FleetCarrier.Controls.Add(Me.PIC_CarrierCrewRepair)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierCrewRearm)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierCrewRearm)
        Me.FRM_FleetCarrier.Controls.Add(Me.PIC_CarrierCrewRearm)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierCrewRefuel)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierCrewRefuel)
        Me.FRM_FleetCarrier.Controls.Add(Me.PIC_CarrierCrewRefuel)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierCrewCaptain)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierCrewCaptain)
        Me.FRM_FleetCarrier.Controls.Add(Me.PIC_CarrierCrewCaptain)
        Me.FRM_FleetCarrier.Controls.Add(Me.Label160)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierSummary)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierName)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierName)
        Me.FRM_FleetCarrier.Controls.Add(Me.Label165)
        Me.FRM_FleetCarrier.Controls.Add(Me.Label166)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierDockAccess)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierDockAccess)
        Me.FRM_FleetCarrier.Controls.Add(Me.Label169)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierDecommission)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierDecommission)
        Me.FRM_FleetCarrier.Controls.Add(Me.Label187)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierBalance)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierBalance)
        Me.FRM_FleetCarrier.Controls.Add(Me.Label191)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierStorage)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierStorage)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierNotorious)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierNotorious)
        Me.FRM_FleetCarrier.Controls.Add(Me.Label200)
        Me.FRM_FleetCarrier.Controls.Add(Me.Label201)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierJumpRange)
        Me.FRM_FleetCarrier.Controls.Add(Me.Label203)
        Me.FRM_FleetCarrier.Controls.Add(Me.PIC_Carrier)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierJumpRange)
        Me.FRM_FleetCarrier.Controls.Add(Me.Value_CarrierFuel)
        Me.FRM_FleetCarrier.Controls.Add(Me.TXT_CarrierFuel)
        Me.FRM_FleetCarrier.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_FleetCarrier.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_FleetCarrier.Location = New System.Drawing.Point(338, 46)
        Me.FRM_FleetCarrier.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_FleetCarrier.Name = "FRM_FleetCarrier"
        Me.FRM_FleetCarrier.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_FleetCarrier.Size = New System.Drawing.Size(1848, 1003)
        Me.FRM_FleetCarrier.TabIndex = 2176
        Me.FRM_FleetCarrier.TabStop = False
        Me.FRM_FleetCarrier.Text = "FLEET CARRIER"
        Me.FRM_FleetCarrier.Visible = False
        '
        'Status_CarrierCrewFuel
        '
        Me.Status_CarrierCrewFuel.BackColor = System.Drawing.SystemColors.WindowText
        Me.Status_CarrierCrewFuel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Status_CarrierCrewFuel.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Status_CarrierCrewFuel.DetectUrls = False
        Me.Status_CarrierCrewFuel.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status_CarrierCrewFuel.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Status_CarrierCrewFuel.HideSelection = False
        Me.Status_CarrierCrewFuel.Location = New System.Drawing.Point(1210, 960)
        Me.Status_CarrierCrewFuel.Multiline = False
        Me.Status_CarrierCrewFuel.Name = "Status_CarrierCrewFuel"
        Me.Status_CarrierCrewFuel.ReadOnly = True
        Me.Status_CarrierCrewFuel.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Status_CarrierCrewFuel.ShortcutsEnabled = False
        Me.Status_CarrierCrewFuel.Size = New System.Drawing.Size(225, 31)
        Me.Status_CarrierCrewFuel.TabIndex = 2509
        Me.Status_CarrierCrewFuel.TabStop = False
        Me.Status_CarrierCrewFuel.Text = ""
        Me.Status_CarrierCrewFuel.WordWrap = False
        '
        'Status_CarrierCrewOutfitting
        '
        Me.Status_CarrierCrewOutfitting.BackColor = System.Drawing.SystemColors.WindowText
        Me.Status_CarrierCrewOutfitting.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Status_CarrierCrewOutfitting.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Status_CarrierCrewOutfitting.DetectUrls = False
        Me.Status_CarrierCrewOutfitting.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status_CarrierCrewOutfitting.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Status_CarrierCrewOutfitting.HideSelection = False
        Me.Status_CarrierCrewOutfitting.Location = New System.Drawing.Point(946, 960)
        Me.Status_CarrierCrewOutfitting.Multiline = False
        Me.Status_CarrierCrewOutfitting.Name = "Status_CarrierCrewOutfitting"
        Me.Status_CarrierCrewOutfitting.ReadOnly = True
        Me.Status_CarrierCrewOutfitting.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Status_CarrierCrewOutfitting.ShortcutsEnabled = False
        Me.Status_CarrierCrewOutfitting.Size = New System.Drawing.Size(225, 31)
        Me.Status_CarrierCrewOutfitting.TabIndex = 2508
        Me.Status_CarrierCrewOutfitting.TabStop = False
        Me.Status_CarrierCrewOutfitting.Text = ""
        Me.Status_CarrierCrewOutfitting.WordWrap = False
        '
        'Status_CarrierCrewExploration
        '
        Me.Status_CarrierCrewExploration.BackColor = System.Drawing.SystemColors.WindowText
        Me.Status_CarrierCrewExploration.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Status_CarrierCrewExploration.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Status_CarrierCrewExploration.DetectUrls = False
        Me.Status_CarrierCrewExploration.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status_CarrierCrewExploration.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Status_CarrierCrewExploration.HideSelection = False
        Me.Status_CarrierCrewExploration.Location = New System.Drawing.Point(682, 960)
        Me.Status_CarrierCrewExploration.Multiline = False
        Me.Status_CarrierCrewExploration.Name = "Status_CarrierCrewExploration"
        Me.Status_CarrierCrewExploration.ReadOnly = True
        Me.Status_CarrierCrewExploration.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Status_CarrierCrewExploration.ShortcutsEnabled = False
        Me.Status_CarrierCrewExploration.Size = New System.Drawing.Size(225, 31)
        Me.Status_CarrierCrewExploration.TabIndex = 2507
        Me.Status_CarrierCrewExploration.TabStop = False
        Me.Status_CarrierCrewExploration.Text = ""
        Me.Status_CarrierCrewExploration.WordWrap = False
        '
        'Status_CarrierCrewShipyard
        '
        Me.Status_CarrierCrewShipyard.BackColor = System.Drawing.SystemColors.WindowText
        Me.Status_CarrierCrewShipyard.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Status_CarrierCrewShipyard.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Status_CarrierCrewShipyard.DetectUrls = False
        Me.Status_CarrierCrewShipyard.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status_CarrierCrewShipyard.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Status_CarrierCrewShipyard.HideSelection = False
        Me.Status_CarrierCrewShipyard.Location = New System.Drawing.Point(418, 960)
        Me.Status_CarrierCrewShipyard.Multiline = False
        Me.Status_CarrierCrewShipyard.Name = "Status_CarrierCrewShipyard"
        Me.Status_CarrierCrewShipyard.ReadOnly = True
        Me.Status_CarrierCrewShipyard.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Status_CarrierCrewShipyard.ShortcutsEnabled = False
        Me.Status_CarrierCrewShipyard.Size = New System.Drawing.Size(225, 31)
        Me.Status_CarrierCrewShipyard.TabIndex = 2506
        Me.Status_CarrierCrewShipyard.TabStop = False
        Me.Status_CarrierCrewShipyard.Text = ""
        Me.Status_CarrierCrewShipyard.WordWrap = False
        '
        'Status_CarrierCrewVoucher
        '
        Me.Status_CarrierCrewVoucher.BackColor = System.Drawing.SystemColors.WindowText
        Me.Status_CarrierCrewVoucher.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Status_CarrierCrewVoucher.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Status_CarrierCrewVoucher.DetectUrls = False
        Me.Status_CarrierCrewVoucher.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status_CarrierCrewVoucher.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Status_CarrierCrewVoucher.HideSelection = False
        Me.Status_CarrierCrewVoucher.Location = New System.Drawing.Point(1605, 715)
        Me.Status_CarrierCrewVoucher.Multiline = False
        Me.Status_CarrierCrewVoucher.Name = "Status_CarrierCrewVoucher"
        Me.Status_CarrierCrewVoucher.ReadOnly = True
        Me.Status_CarrierCrewVoucher.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Status_CarrierCrewVoucher.ShortcutsEnabled = False
        Me.Status_CarrierCrewVoucher.Size = New System.Drawing.Size(225, 31)
        Me.Status_CarrierCrewVoucher.TabIndex = 2505
        Me.Status_CarrierCrewVoucher.TabStop = False
        Me.Status_CarrierCrewVoucher.Text = ""
        Me.Status_CarrierCrewVoucher.WordWrap = False
        '
        'Status_CarrierCrewBlackmarket
        '
        Me.Status_CarrierCrewBlackmarket.BackColor = System.Drawing.SystemColors.WindowText
        Me.Status_CarrierCrewBlackmarket.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Status_CarrierCrewBlackmarket.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Status_CarrierCrewBlackmarket.DetectUrls = False
        Me.Status_CarrierCrewBlackmarket.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status_CarrierCrewBlackmarket.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Status_CarrierCrewBlackmarket.HideSelection = False
        Me.Status_CarrierCrewBlackmarket.Location = New System.Drawing.Point(1341, 715)
        Me.Status_CarrierCrewBlackmarket.Multiline = False
        Me.Status_CarrierCrewBlackmarket.Name = "Status_CarrierCrewBlackmarket"
        Me.Status_CarrierCrewBlackmarket.ReadOnly = True
        Me.Status_CarrierCrewBlackmarket.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Status_CarrierCrewBlackmarket.ShortcutsEnabled = False
        Me.Status_CarrierCrewBlackmarket.Size = New System.Drawing.Size(225, 31)
        Me.Status_CarrierCrewBlackmarket.TabIndex = 2504
        Me.Status_CarrierCrewBlackmarket.TabStop = False
        Me.Status_CarrierCrewBlackmarket.Text = ""
        Me.Status_CarrierCrewBlackmarket.WordWrap = False
        '
        'Status_CarrierCrewCommodities
        '
        Me.Status_CarrierCrewCommodities.BackColor = System.Drawing.SystemColors.WindowText
        Me.Status_CarrierCrewCommodities.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Status_CarrierCrewCommodities.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Status_CarrierCrewCommodities.DetectUrls = False
        Me.Status_CarrierCrewCommodities.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status_CarrierCrewCommodities.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Status_CarrierCrewCommodities.HideSelection = False
        Me.Status_CarrierCrewCommodities.Location = New System.Drawing.Point(1077, 715)
        Me.Status_CarrierCrewCommodities.Multiline = False
        Me.Status_CarrierCrewCommodities.Name = "Status_CarrierCrewCommodities"
        Me.Status_CarrierCrewCommodities.ReadOnly = True
        Me.Status_CarrierCrewCommodities.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Status_CarrierCrewCommodities.ShortcutsEnabled = False
        Me.Status_CarrierCrewCommodities.Size = New System.Drawing.Size(225, 31)
        Me.Status_CarrierCrewCommodities.TabIndex = 2503
        Me.Status_CarrierCrewCommodities.TabStop = False
        Me.Status_CarrierCrewCommodities.Text = ""
        Me.Status_CarrierCrewCommodities.WordWrap = False
        '
        'Status_CarrierCrewRepair
        '
        Me.Status_CarrierCrewRepair.BackColor = System.Drawing.SystemColors.WindowText
        Me.Status_CarrierCrewRepair.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Status_CarrierCrewRepair.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Status_CarrierCrewRepair.DetectUrls = False
        Me.Status_CarrierCrewRepair.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status_CarrierCrewRepair.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Status_CarrierCrewRepair.HideSelection = False
        Me.Status_CarrierCrewRepair.Location = New System.Drawing.Point(813, 715)
        Me.Status_CarrierCrewRepair.Multiline = False
        Me.Status_CarrierCrewRepair.Name = "Status_CarrierCrewRepair"
        Me.Status_CarrierCrewRepair.ReadOnly = True
        Me.Status_CarrierCrewRepair.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Status_CarrierCrewRepair.ShortcutsEnabled = False
        Me.Status_CarrierCrewRepair.Size = New System.Drawing.Size(225, 31)
        Me.Status_CarrierCrewRepair.TabIndex = 2502
        Me.Status_CarrierCrewRepair.TabStop = False
        Me.Status_CarrierCrewRepair.Text = ""
        Me.Status_CarrierCrewRepair.WordWrap = False
        '
        'Status_CarrierCrewRearm
        '
        Me.Status_CarrierCrewRearm.BackColor = System.Drawing.SystemColors.WindowText
        Me.Status_CarrierCrewRearm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Status_CarrierCrewRearm.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Status_CarrierCrewRearm.DetectUrls = False
        Me.Status_CarrierCrewRearm.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status_CarrierCrewRearm.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Status_CarrierCrewRearm.HideSelection = False
        Me.Status_CarrierCrewRearm.Location = New System.Drawing.Point(549, 715)
        Me.Status_CarrierCrewRearm.Multiline = False
        Me.Status_CarrierCrewRearm.Name = "Status_CarrierCrewRearm"
        Me.Status_CarrierCrewRearm.ReadOnly = True
        Me.Status_CarrierCrewRearm.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Status_CarrierCrewRearm.ShortcutsEnabled = False
        Me.Status_CarrierCrewRearm.Size = New System.Drawing.Size(225, 31)
        Me.Status_CarrierCrewRearm.TabIndex = 2501
        Me.Status_CarrierCrewRearm.TabStop = False
        Me.Status_CarrierCrewRearm.Text = ""
        Me.Status_CarrierCrewRearm.WordWrap = False
        '
        'Status_CarrierCrewRefuel
        '
        Me.Status_CarrierCrewRefuel.BackColor = System.Drawing.SystemColors.WindowText
        Me.Status_CarrierCrewRefuel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Status_CarrierCrewRefuel.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Status_CarrierCrewRefuel.DetectUrls = False
        Me.Status_CarrierCrewRefuel.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status_CarrierCrewRefuel.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Status_CarrierCrewRefuel.HideSelection = False
        Me.Status_CarrierCrewRefuel.Location = New System.Drawing.Point(285, 715)
        Me.Status_CarrierCrewRefuel.Multiline = False
        Me.Status_CarrierCrewRefuel.Name = "Status_CarrierCrewRefuel"
        Me.Status_CarrierCrewRefuel.ReadOnly = True
        Me.Status_CarrierCrewRefuel.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Status_CarrierCrewRefuel.ShortcutsEnabled = False
        Me.Status_CarrierCrewRefuel.Size = New System.Drawing.Size(225, 31)
        Me.Status_CarrierCrewRefuel.TabIndex = 2500
        Me.Status_CarrierCrewRefuel.TabStop = False
        Me.Status_CarrierCrewRefuel.Text = ""
        Me.Status_CarrierCrewRefuel.WordWrap = False
        '
        'Status_CarrierCrewCaptain
        '
        Me.Status_CarrierCrewCaptain.BackColor = System.Drawing.SystemColors.WindowText
        Me.Status_CarrierCrewCaptain.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Status_CarrierCrewCaptain.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Status_CarrierCrewCaptain.DetectUrls = False
        Me.Status_CarrierCrewCaptain.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status_CarrierCrewCaptain.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Status_CarrierCrewCaptain.HideSelection = False
        Me.Status_CarrierCrewCaptain.Location = New System.Drawing.Point(21, 715)
        Me.Status_CarrierCrewCaptain.Multiline = False
        Me.Status_CarrierCrewCaptain.Name = "Status_CarrierCrewCaptain"
        Me.Status_CarrierCrewCaptain.ReadOnly = True
        Me.Status_CarrierCrewCaptain.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Status_CarrierCrewCaptain.ShortcutsEnabled = False
        Me.Status_CarrierCrewCaptain.Size = New System.Drawing.Size(225, 31)
        Me.Status_CarrierCrewCaptain.TabIndex = 2499
        Me.Status_CarrierCrewCaptain.TabStop = False
        Me.Status_CarrierCrewCaptain.Text = ""
        Me.Status_CarrierCrewCaptain.WordWrap = False
        '
        'TXT_CarrierCrewFuel
        '
        Me.TXT_CarrierCrewFuel.AutoEllipsis = True
        Me.TXT_CarrierCrewFuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierCrewFuel.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierCrewFuel.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierCrewFuel.Location = New System.Drawing.Point(1210, 758)
        Me.TXT_CarrierCrewFuel.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierCrewFuel.Name = "TXT_CarrierCrewFuel"
        Me.TXT_CarrierCrewFuel.Size = New System.Drawing.Size(225, 31)
        Me.TXT_CarrierCrewFuel.TabIndex = 2497
        Me.TXT_CarrierCrewFuel.Text = "CARRIER FUEL"
        Me.TXT_CarrierCrewFuel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierCrewFuel
        '
        Me.Value_CarrierCrewFuel.AutoEllipsis = True
        Me.Value_CarrierCrewFuel.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierCrewFuel.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierCrewFuel.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierCrewFuel.Location = New System.Drawing.Point(1210, 929)
        Me.Value_CarrierCrewFuel.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierCrewFuel.Name = "Value_CarrierCrewFuel"
        Me.Value_CarrierCrewFuel.Size = New System.Drawing.Size(225, 31)
        Me.Value_CarrierCrewFuel.TabIndex = 2496
        Me.Value_CarrierCrewFuel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_CarrierCrewFuel
        '
        Me.PIC_CarrierCrewFuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CarrierCrewFuel.Image = CType(resources.GetObject("PIC_CarrierCrewFuel.Image"), System.Drawing.Image)
        Me.PIC_CarrierCrewFuel.Location = New System.Drawing.Point(1210, 794)
        Me.PIC_CarrierCrewFuel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CarrierCrewFuel.Name = "PIC_CarrierCrewFuel"
        Me.PIC_CarrierCrewFuel.Size = New System.Drawing.Size(225, 129)
        Me.PIC_CarrierCrewFuel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CarrierCrewFuel.TabIndex = 2495
        Me.PIC_CarrierCrewFuel.TabStop = False
        '
        'TXT_CarrierCrewOutfitting
        '
        Me.TXT_CarrierCrewOutfitting.AutoEllipsis = True
        Me.TXT_CarrierCrewOutfitting.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierCrewOutfitting.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierCrewOutfitting.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierCrewOutfitting.Location = New System.Drawing.Point(946, 758)
        Me.TXT_CarrierCrewOutfitting.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierCrewOutfitting.Name = "TXT_CarrierCrewOutfitting"
        Me.TXT_CarrierCrewOutfitting.Size = New System.Drawing.Size(225, 31)
        Me.TXT_CarrierCrewOutfitting.TabIndex = 2492
        Me.TXT_CarrierCrewOutfitting.Text = "OUTFITTING"
        Me.TXT_CarrierCrewOutfitting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierCrewOutfitting
        '
        Me.Value_CarrierCrewOutfitting.AutoEllipsis = True
        Me.Value_CarrierCrewOutfitting.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierCrewOutfitting.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierCrewOutfitting.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierCrewOutfitting.Location = New System.Drawing.Point(946, 929)
        Me.Value_CarrierCrewOutfitting.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierCrewOutfitting.Name = "Value_CarrierCrewOutfitting"
        Me.Value_CarrierCrewOutfitting.Size = New System.Drawing.Size(225, 31)
        Me.Value_CarrierCrewOutfitting.TabIndex = 2491
        Me.Value_CarrierCrewOutfitting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_CarrierCrewOutfitting
        '
        Me.PIC_CarrierCrewOutfitting.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CarrierCrewOutfitting.Image = CType(resources.GetObject("PIC_CarrierCrewOutfitting.Image"), System.Drawing.Image)
        Me.PIC_CarrierCrewOutfitting.Location = New System.Drawing.Point(946, 794)
        Me.PIC_CarrierCrewOutfitting.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CarrierCrewOutfitting.Name = "PIC_CarrierCrewOutfitting"
        Me.PIC_CarrierCrewOutfitting.Size = New System.Drawing.Size(225, 129)
        Me.PIC_CarrierCrewOutfitting.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CarrierCrewOutfitting.TabIndex = 2490
        Me.PIC_CarrierCrewOutfitting.TabStop = False
        '
        'TXT_CarrierCrewExploration
        '
        Me.TXT_CarrierCrewExploration.AutoEllipsis = True
        Me.TXT_CarrierCrewExploration.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierCrewExploration.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierCrewExploration.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierCrewExploration.Location = New System.Drawing.Point(682, 758)
        Me.TXT_CarrierCrewExploration.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierCrewExploration.Name = "TXT_CarrierCrewExploration"
        Me.TXT_CarrierCrewExploration.Size = New System.Drawing.Size(225, 31)
        Me.TXT_CarrierCrewExploration.TabIndex = 2487
        Me.TXT_CarrierCrewExploration.Text = "EXPLORATION"
        Me.TXT_CarrierCrewExploration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierCrewExploration
        '
        Me.Value_CarrierCrewExploration.AutoEllipsis = True
        Me.Value_CarrierCrewExploration.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierCrewExploration.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierCrewExploration.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierCrewExploration.Location = New System.Drawing.Point(682, 929)
        Me.Value_CarrierCrewExploration.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierCrewExploration.Name = "Value_CarrierCrewExploration"
        Me.Value_CarrierCrewExploration.Size = New System.Drawing.Size(225, 31)
        Me.Value_CarrierCrewExploration.TabIndex = 2486
        Me.Value_CarrierCrewExploration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_CarrierCrewExploration
        '
        Me.PIC_CarrierCrewExploration.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CarrierCrewExploration.Image = CType(resources.GetObject("PIC_CarrierCrewExploration.Image"), System.Drawing.Image)
        Me.PIC_CarrierCrewExploration.Location = New System.Drawing.Point(682, 794)
        Me.PIC_CarrierCrewExploration.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CarrierCrewExploration.Name = "PIC_CarrierCrewExploration"
        Me.PIC_CarrierCrewExploration.Size = New System.Drawing.Size(225, 129)
        Me.PIC_CarrierCrewExploration.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CarrierCrewExploration.TabIndex = 2485
        Me.PIC_CarrierCrewExploration.TabStop = False
        '
        'TXT_CarrierCrewShipyard
        '
        Me.TXT_CarrierCrewShipyard.AutoEllipsis = True
        Me.TXT_CarrierCrewShipyard.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierCrewShipyard.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierCrewShipyard.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierCrewShipyard.Location = New System.Drawing.Point(418, 758)
        Me.TXT_CarrierCrewShipyard.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierCrewShipyard.Name = "TXT_CarrierCrewShipyard"
        Me.TXT_CarrierCrewShipyard.Size = New System.Drawing.Size(225, 31)
        Me.TXT_CarrierCrewShipyard.TabIndex = 2482
        Me.TXT_CarrierCrewShipyard.Text = "SHIPYARD"
        Me.TXT_CarrierCrewShipyard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierCrewShipyard
        '
        Me.Value_CarrierCrewShipyard.AutoEllipsis = True
        Me.Value_CarrierCrewShipyard.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierCrewShipyard.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierCrewShipyard.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierCrewShipyard.Location = New System.Drawing.Point(418, 929)
        Me.Value_CarrierCrewShipyard.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierCrewShipyard.Name = "Value_CarrierCrewShipyard"
        Me.Value_CarrierCrewShipyard.Size = New System.Drawing.Size(225, 31)
        Me.Value_CarrierCrewShipyard.TabIndex = 2481
        Me.Value_CarrierCrewShipyard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_CarrierCrewShipyard
        '
        Me.PIC_CarrierCrewShipyard.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CarrierCrewShipyard.Image = CType(resources.GetObject("PIC_CarrierCrewShipyard.Image"), System.Drawing.Image)
        Me.PIC_CarrierCrewShipyard.Location = New System.Drawing.Point(418, 794)
        Me.PIC_CarrierCrewShipyard.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CarrierCrewShipyard.Name = "PIC_CarrierCrewShipyard"
        Me.PIC_CarrierCrewShipyard.Size = New System.Drawing.Size(225, 129)
        Me.PIC_CarrierCrewShipyard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CarrierCrewShipyard.TabIndex = 2480
        Me.PIC_CarrierCrewShipyard.TabStop = False
        '
        'TXT_CarrierCrewVoucher
        '
        Me.TXT_CarrierCrewVoucher.AutoEllipsis = True
        Me.TXT_CarrierCrewVoucher.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CarrierCrewVoucher.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CarrierCrewVoucher.ForeColor = System.Drawing.Color.Black
        Me.TXT_CarrierCrewVoucher.Location = New System.Drawing.Point(1605, 515)
        Me.TXT_CarrierCrewVoucher.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_CarrierCrewVoucher.Name = "TXT_CarrierCrewVoucher"
        Me.TXT_CarrierCrewVoucher.Size = New System.Drawing.Size(225, 31)
        Me.TXT_CarrierCrewVoucher.TabIndex = 2477
        Me.TXT_CarrierCrewVoucher.Text = "VOUCHER"
        Me.TXT_CarrierCrewVoucher.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CarrierCrewVoucher
        '
        Me.Value_CarrierCrewVoucher.AutoEllipsis = True
        Me.Value_CarrierCrewVoucher.BackColor = System.Drawing.Color.Black
        Me.Value_CarrierCrewVoucher.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CarrierCrewVoucher.ForeColor = System.Drawing.Color.White
        Me.Value_CarrierCrewVoucher.Location = New System.Drawing.Point(1605, 686)
        Me.Value_CarrierCrewVoucher.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CarrierCrewVoucher.Name = "Value_CarrierCrewVoucher"
        Me.Value_CarrierCrewVoucher.Size = New System.Drawing.Size(225, 31)
        Me.Value_CarrierCrewVoucher.TabIndex = 2476
        Me.Value_CarrierCrewVoucher.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_CarrierCrewVoucher
        '
        Me.PIC_CarrierCrewVoucher.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_CarrierCrewVoucher.Image = CType(resources.GetObject("PIC_CarrierCrewVoucher.Image"), System.Drawing.Image)
        Me.PIC_CarrierCrewVoucher.Location = New System.Drawing.Point(1605, 551)
        Me.PIC_CarrierCrewVoucher.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_CarrierCrewVoucher.Name = "PIC_CarrierCrewVoucher"
        Me.PIC_CarrierCrewVoucher.Size = New System.Drawing.Size(225, 129)
        Me.PIC_CarrierCrewVoucher.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_CarrierCrewVoucher.TabIndex = 2475
        Me.PIC_CarrierCrewVoucher.TabStop = False
        '
        'TXT_CarrierCrewBackmarket
        '
        Me.TXT_CarrierCrewBackmarket.AutoEllipsis = True
        Me.TXT_CarrierCrewBackmarket.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    End Sub

End Class
