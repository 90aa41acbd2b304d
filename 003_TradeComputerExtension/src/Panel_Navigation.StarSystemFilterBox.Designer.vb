Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Navigation))
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label48)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label49)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Clear_SSF_Services_WD0)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_Services)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_Services)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label53)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Clear_SSF_InnerSystemLocs_WD0)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_InnerSystemLocs)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_InnerSystemLocs)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label57)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Clear_SSF_Allegiance_WD0)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_Allegiance)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_Allegiance)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label61)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Clear_SSF_Security_WD0)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_Security)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_Security)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label65)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Clear_SSF_Government_WD0)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_Government)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_Government)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label40)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label41)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_HasLandables)
        Me.FRM_FilterStarSystems.Controls.Add(Me.CBX_SSF_HasLandables)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label2)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Clear_SSF_Economy_WD0)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_Economy)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_Economy)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label36)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label33)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label32)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label31)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label30)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Clear_SSF_FactionState_WD0)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_FactionState)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_FactionState)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label29)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Clear_SSF_Faction_WD0)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_Faction)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_Faction)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label25)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Clear_SSF_StarClass_WD0)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_StarClass)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_StarClass)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label21)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Clear_SSF_SystemState_WD0)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_SystemState)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_SystemState)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label16)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TB_FilterSystem)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Clear_SSF_StarName_WD0)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_StarName)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_StarName)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label7)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label4)
        Me.FRM_FilterStarSystems.Location = New System.Drawing.Point(12, 550)
        Me.FRM_FilterStarSystems.Name = "FRM_FilterStarSystems"
        Me.FRM_FilterStarSystems.Size = New System.Drawing.Size(1188, 316)
        Me.FRM_FilterStarSystems.TabIndex = 1464
        '
        'TXT_SSF_HasRegistered
        '
        Me.TXT_SSF_HasRegistered.AutoEllipsis = True
        Me.TXT_SSF_HasRegistered.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_HasRegistered.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_HasRegistered.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_HasRegistered.Location = New System.Drawing.Point(846, 115)
        Me.TXT_SSF_HasRegistered.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_HasRegistered.Name = "TXT_SSF_HasRegistered"
        Me.TXT_SSF_HasRegistered.Size = New System.Drawing.Size(335, 20)
        Me.TXT_SSF_HasRegistered.TabIndex = 2167
        Me.TXT_SSF_HasRegistered.Text = "HAS REGISTERED MARKETS"
        Me.TXT_SSF_HasRegistered.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_SSF_HasRegistered
        '
        Me.CBX_SSF_HasRegistered.BackColor = System.Drawing.Color.Black
        Me.CBX_SSF_HasRegistered.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_SSF_HasRegistered.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_SSF_HasRegistered.ForeColor = System.Drawing.Color.Black
        Me.CBX_SSF_HasRegistered.Location = New System.Drawing.Point(824, 117)
        Me.CBX_SSF_HasRegistered.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_SSF_HasRegistered.Name = "CBX_SSF_HasRegistered"
        Me.CBX_SSF_HasRegistered.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_SSF_HasRegistered.Size = New System.Drawing.Size(14, 14)
        Me.CBX_SSF_HasRegistered.TabIndex = 2168
        Me.CBX_SSF_HasRegistered.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SS_ClearFilter
        '
        Me.BTN_SS_ClearFilter.BackColor = System.Drawing.Color.Black
        Me.BTN_SS_ClearFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SS_ClearFilter.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SS_ClearFilter.ForeColor = System.Drawing.Color.White
        Me.BTN_SS_ClearFilter.Location = New System.Drawing.Point(824, 286)
        Me.BTN_SS_ClearFilter.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_SS_ClearFilter.Name = "BTN_SS_ClearFilter"
        Me.BTN_SS_ClearFilter.Size = New System.Drawing.Size(342, 20)
        Me.BTN_SS_ClearFilter.TabIndex = 1465
        Me.BTN_SS_ClearFilter.Text = "CLEAR ALL FILTER"
        Me.BTN_SS_ClearFilter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_SSF_HasUnregistered
        '
        Me.TXT_SSF_HasUnregistered.AutoEllipsis = True
        Me.TXT_SSF_HasUnregistered.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_HasUnregistered.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_HasUnregistered.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_HasUnregistered.Location = New System.Drawing.Point(846, 89)
        Me.TXT_SSF_HasUnregistered.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_HasUnregistered.Name = "TXT_SSF_HasUnregistered"
        Me.TXT_SSF_HasUnregistered.Size = New System.Drawing.Size(335, 20)
        Me.TXT_SSF_HasUnregistered.TabIndex = 2165
        Me.TXT_SSF_HasUnregistered.Text = "HAS UNREGISTERED MARKETS"
        Me.TXT_SSF_HasUnregistered.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_SSF_HasUnregistered
        '
        Me.CBX_SSF_HasUnregistered.BackColor = System.Drawing.Color.Black
        Me.CBX_SSF_HasUnregistered.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_SSF_HasUnregistered.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_SSF_HasUnregistered.ForeColor = System.Drawing.Color.Black
        Me.CBX_SSF_HasUnregistered.Location = New System.Drawing.Point(824, 91)
        Me.CBX_SSF_HasUnregistered.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_SSF_HasUnregistered.Name = "CBX_SSF_HasUnregistered"
        Me.CBX_SSF_HasUnregistered.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_SSF_HasUnregistered.Size = New System.Drawing.Size(14, 14)
        Me.CBX_SSF_HasUnregistered.TabIndex = 2166
        Me.CBX_SSF_HasUnregistered.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SSF_JumpRangeOnly
        '
        Me.Value_SSF_JumpRangeOnly.BackColor = System.Drawing.Color.Black
        Me.Value_SSF_JumpRangeOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_SSF_JumpRangeOnly.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_JumpRangeOnly.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_JumpRangeOnly.Location = New System.Drawing.Point(1092, 197)
        Me.Value_SSF_JumpRangeOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_JumpRangeOnly.Name = "Value_SSF_JumpRangeOnly"
        Me.Value_SSF_JumpRangeOnly.Size = New System.Drawing.Size(51, 20)
        Me.Value_SSF_JumpRangeOnly.TabIndex = 2151
        Me.Value_SSF_JumpRangeOnly.Text = "1x"
        Me.Value_SSF_JumpRangeOnly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_SSF_ScoopableOnly
        '
        Me.TXT_SSF_ScoopableOnly.AutoEllipsis = True
        Me.TXT_SSF_ScoopableOnly.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_ScoopableOnly.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_ScoopableOnly.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_ScoopableOnly.Location = New System.Drawing.Point(846, 167)
        Me.TXT_SSF_ScoopableOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_ScoopableOnly.Name = "TXT_SSF_ScoopableOnly"
        Me.TXT_SSF_ScoopableOnly.Size = New System.Drawing.Size(335, 20)
        Me.TXT_SSF_ScoopableOnly.TabIndex = 2163
        Me.TXT_SSF_ScoopableOnly.Text = "ONLY SCOOPABLE PRIMARY STARS"
        Me.TXT_SSF_ScoopableOnly.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_SSF_ScoopableOnly
        '
        Me.CBX_SSF_ScoopableOnly.BackColor = System.Drawing.Color.Black
        Me.CBX_SSF_ScoopableOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_SSF_ScoopableOnly.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_SSF_ScoopableOnly.ForeColor = System.Drawing.Color.Black
        Me.CBX_SSF_ScoopableOnly.Location = New System.Drawing.Point(824, 169)
        Me.CBX_SSF_ScoopableOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_SSF_ScoopableOnly.Name = "CBX_SSF_ScoopableOnly"
        Me.CBX_SSF_ScoopableOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_SSF_ScoopableOnly.Size = New System.Drawing.Size(14, 14)
        Me.CBX_SSF_ScoopableOnly.TabIndex = 2164
        Me.CBX_SSF_ScoopableOnly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_SSF_PopulatedOnly
        '
        Me.TXT_SSF_PopulatedOnly.AutoEllipsis = True
        Me.TXT_SSF_PopulatedOnly.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_PopulatedOnly.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_PopulatedOnly.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_PopulatedOnly.Location = New System.Drawing.Point(846, 141)
        Me.TXT_SSF_PopulatedOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_PopulatedOnly.Name = "TXT_SSF_PopulatedOnly"
        Me.TXT_SSF_PopulatedOnly.Size = New System.Drawing.Size(335, 20)
        Me.TXT_SSF_PopulatedOnly.TabIndex = 2161
        Me.TXT_SSF_PopulatedOnly.Text = "ONLY POPULATED STAR SYSTEMS"
        Me.TXT_SSF_PopulatedOnly.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_SSF_PopulatedOnly
        '
        Me.CBX_SSF_PopulatedOnly.BackColor = System.Drawing.Color.Black
        Me.CBX_SSF_PopulatedOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_SSF_PopulatedOnly.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_SSF_PopulatedOnly.ForeColor = System.Drawing.Color.Black
        Me.CBX_SSF_PopulatedOnly.Location = New System.Drawing.Point(824, 143)
        Me.CBX_SSF_PopulatedOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_SSF_PopulatedOnly.Name = "CBX_SSF_PopulatedOnly"
        Me.CBX_SSF_PopulatedOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_SSF_PopulatedOnly.Size = New System.Drawing.Size(14, 14)
        Me.CBX_SSF_PopulatedOnly.TabIndex = 2162
        Me.CBX_SSF_PopulatedOnly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_SSF_HasNotes
        '
        Me.TXT_SSF_HasNotes.AutoEllipsis = True
        Me.TXT_SSF_HasNotes.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_HasNotes.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_HasNotes.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_HasNotes.Location = New System.Drawing.Point(846, 63)
        Me.TXT_SSF_HasNotes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_HasNotes.Name = "TXT_SSF_HasNotes"
        Me.TXT_SSF_HasNotes.Size = New System.Drawing.Size(335, 20)
        Me.TXT_SSF_HasNotes.TabIndex = 2159
        Me.TXT_SSF_HasNotes.Text = "HAS STORED NOTES"
        Me.TXT_SSF_HasNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_SSF_HasNotes
        '
        Me.CBX_SSF_HasNotes.BackColor = System.Drawing.Color.Black
        Me.CBX_SSF_HasNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_SSF_HasNotes.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_SSF_HasNotes.ForeColor = System.Drawing.Color.Black
        Me.CBX_SSF_HasNotes.Location = New System.Drawing.Point(824, 65)
        Me.CBX_SSF_HasNotes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_SSF_HasNotes.Name = "CBX_SSF_HasNotes"
        Me.CBX_SSF_HasNotes.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_SSF_HasNotes.Size = New System.Drawing.Size(14, 14)
        Me.CBX_SSF_HasNotes.TabIndex = 2160
        Me.CBX_SSF_HasNotes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_SSF_Standby
        '
        Me.PIC_SSF_Standby.BackColor = System.Drawing.Color.Black
        Me.PIC_SSF_Standby.Image = CType(resources.GetObject("PIC_SSF_Standby.Image"), System.Drawing.Image)
        Me.PIC_SSF_Standby.Location = New System.Drawing.Point(1153, 8)
        Me.PIC_SSF_Standby.Name = "PIC_SSF_Standby"
        Me.PIC_SSF_Standby.Size = New System.Drawing.Size(30, 30)
        Me.PIC_SSF_Standby.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_SSF_Standby.TabIndex = 2158
        Me.PIC_SSF_Standby.TabStop = False
        '
        'Value_SSF_JumpRange
        '
        Me.Value_SSF_JumpRange.BackColor = System.Drawing.Color.Black
        Me.Value_SSF_JumpRange.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_JumpRange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_JumpRange.Location = New System.Drawing.Point(1077, 228)
        Me.Value_SSF_JumpRange.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_JumpRange.Name = "Value_SSF_JumpRange"
        Me.Value_SSF_JumpRange.Size = New System.Drawing.Size(89, 23)
        Me.Value_SSF_JumpRange.TabIndex = 2157
        Me.Value_SSF_JumpRange.Text = "888.88 LY"
        Me.Value_SSF_JumpRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SSF_JumpRange
        '
        Me.TXT_SSF_JumpRange.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_JumpRange.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_JumpRange.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_JumpRange.Location = New System.Drawing.Point(824, 228)
        Me.TXT_SSF_JumpRange.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_JumpRange.Name = "TXT_SSF_JumpRange"
        Me.TXT_SSF_JumpRange.Size = New System.Drawing.Size(335, 23)
        Me.TXT_SSF_JumpRange.TabIndex = 2156
        Me.TXT_SSF_JumpRange.Text = "CURRENT JUMP RANGE"
        Me.TXT_SSF_JumpRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_SSF_TradeRange
        '
        Me.Value_SSF_TradeRange.BackColor = System.Drawing.Color.Black
        Me.Value_SSF_TradeRange.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_TradeRange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_TradeRange.Location = New System.Drawing.Point(1077, 257)
        Me.Value_SSF_TradeRange.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_TradeRange.Name = "Value_SSF_TradeRange"
        Me.Value_SSF_TradeRange.Size = New System.Drawing.Size(89, 23)
        Me.Value_SSF_TradeRange.TabIndex = 2155
        Me.Value_SSF_TradeRange.Text = "888.88 LY"
        Me.Value_SSF_TradeRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_SSF_TradeRange
        '
        Me.TXT_SSF_TradeRange.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_TradeRange.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_TradeRange.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_TradeRange.Location = New System.Drawing.Point(824, 257)
        Me.TXT_SSF_TradeRange.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_TradeRange.Name = "TXT_SSF_TradeRange"
        Me.TXT_SSF_TradeRange.Size = New System.Drawing.Size(335, 23)
        Me.TXT_SSF_TradeRange.TabIndex = 2154
        Me.TXT_SSF_TradeRange.Text = "CURRENT TRADE RANGE"
        Me.TXT_SSF_TradeRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_FilterSystem
        '
        Me.LB_FilterSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LB_FilterSystem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_FilterSystem.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_FilterSystem.ForeColor = System.Drawing.Color.White
        Me.LB_FilterSystem.FormattingEnabled = True
        Me.LB_FilterSystem.ItemHeight = 20
        Me.LB_FilterSystem.Location = New System.Drawing.Point(481, 53)
        Me.LB_FilterSystem.Name = "LB_FilterSystem"
        Me.LB_FilterSystem.Size = New System.Drawing.Size(217, 2)
        Me.LB_FilterSystem.TabIndex = 2093
        '
        'BTN_SSF_JumpDec_WD3
        '
        Me.BTN_SSF_JumpDec_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_SSF_JumpDec_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_SSF_JumpDec_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_SSF_JumpDec_WD3.Location = New System.Drawing.Point(1061, 194)
        Me.BTN_SSF_JumpDec_WD3.Name = "BTN_SSF_JumpDec_WD3"
        Me.BTN_SSF_JumpDec_WD3.Size = New System.Drawing.Size(34, 27)
        Me.BTN_SSF_JumpDec_WD3.TabIndex = 2153
        Me.BTN_SSF_JumpDec_WD3.Text = "t"
        Me.BTN_SSF_JumpDec_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SSF_JumpInc_WD3
        '
        Me.BTN_SSF_JumpInc_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_SSF_JumpInc_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_SSF_JumpInc_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_SSF_JumpInc_WD3.Location = New System.Drawing.Point(1143, 194)
        Me.BTN_SSF_JumpInc_WD3.Name = "BTN_SSF_JumpInc_WD3"
        Me.BTN_SSF_JumpInc_WD3.Size = New System.Drawing.Size(34, 27)
        Me.BTN_SSF_JumpInc_WD3.TabIndex = 2152
        Me.BTN_SSF_JumpInc_WD3.Text = "u"
        Me.BTN_SSF_JumpInc_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_SSF_JumpRangeOnly
        '
        Me.TXT_SSF_JumpRangeOnly.AutoEllipsis = True
        Me.TXT_SSF_JumpRangeOnly.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_JumpRangeOnly.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_JumpRangeOnly.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_JumpRangeOnly.Location = New System.Drawing.Point(846, 197)
        Me.TXT_SSF_JumpRangeOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_JumpRangeOnly.Name = "TXT_SSF_JumpRangeOnly"
        Me.TXT_SSF_JumpRangeOnly.Size = New System.Drawing.Size(184, 20)
        Me.TXT_SSF_JumpRangeOnly.TabIndex = 2149
        Me.TXT_SSF_JumpRangeOnly.Text = "ONLY IN JUMP RANGE"
        Me.TXT_SSF_JumpRangeOnly.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_SSF_JumpRangeOnly
        '
        Me.CBX_SSF_JumpRangeOnly.BackColor = System.Drawing.Color.Black
        Me.CBX_SSF_JumpRangeOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_SSF_JumpRangeOnly.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_SSF_JumpRangeOnly.ForeColor = System.Drawing.Color.Black
        Me.CBX_SSF_JumpRangeOnly.Location = New System.Drawing.Point(824, 199)
        Me.CBX_SSF_JumpRangeOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_SSF_JumpRangeOnly.Name = "CBX_SSF_JumpRangeOnly"
        Me.CBX_SSF_JumpRangeOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_SSF_JumpRangeOnly.Size = New System.Drawing.Size(14, 14)
        Me.CBX_SSF_JumpRangeOnly.TabIndex = 2150
        Me.CBX_SSF_JumpRangeOnly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_SSF_HasExplored
        '
        Me.TXT_SSF_HasExplored.AutoEllipsis = True
        Me.TXT_SSF_HasExplored.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_HasExplored.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_HasExplored.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_HasExplored.Location = New System.Drawing.Point(846, 7)
        Me.TXT_SSF_HasExplored.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_HasExplored.Name = "TXT_SSF_HasExplored"
        Me.TXT_SSF_HasExplored.Size = New System.Drawing.Size(335, 20)
        Me.TXT_SSF_HasExplored.TabIndex = 2147
        Me.TXT_SSF_HasExplored.Text = "HAS EXPLORED PLANETS"
        Me.TXT_SSF_HasExplored.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_SSF_HasExplored
        '
        Me.CBX_SSF_HasExplored.BackColor = System.Drawing.Color.Black
        Me.CBX_SSF_HasExplored.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_SSF_HasExplored.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_SSF_HasExplored.ForeColor = System.Drawing.Color.Black
        Me.CBX_SSF_HasExplored.Location = New System.Drawing.Point(824, 9)
        Me.CBX_SSF_HasExplored.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_SSF_HasExplored.Name = "CBX_SSF_HasExplored"
        Me.CBX_SSF_HasExplored.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_SSF_HasExplored.Size = New System.Drawing.Size(14, 14)
        Me.CBX_SSF_HasExplored.TabIndex = 2148
        Me.CBX_SSF_HasExplored.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SSF_StarNote_WD0
        '
        Me.Clear_SSF_StarNote_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SSF_StarNote_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SSF_StarNote_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SSF_StarNote_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SSF_StarNote_WD0.Location = New System.Drawing.Point(765, 282)
        Me.Clear_SSF_StarNote_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SSF_StarNote_WD0.Name = "Clear_SSF_StarNote_WD0"
        Me.Clear_SSF_StarNote_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SSF_StarNote_WD0.TabIndex = 2144
        Me.Clear_SSF_StarNote_WD0.Text = "r"
        Me.Clear_SSF_StarNote_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label66.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(415, 301)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(344, 1)
        Me.Label66.TabIndex = 2146
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(413, 262)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(4, 40)
        Me.Label42.TabIndex = 2145
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SSF_StarNote
        '
        Me.Value_SSF_StarNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SSF_StarNote.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_StarNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_StarNote.Location = New System.Drawing.Point(417, 281)
        Me.Value_SSF_StarNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_StarNote.Name = "Value_SSF_StarNote"
        Me.Value_SSF_StarNote.Size = New System.Drawing.Size(342, 20)
        Me.Value_SSF_StarNote.TabIndex = 2143
        Me.Value_SSF_StarNote.Text = "ENTER NOTE"
        Me.Value_SSF_StarNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SSF_StarNote
        '
        Me.TXT_SSF_StarNote.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_StarNote.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_StarNote.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_StarNote.Location = New System.Drawing.Point(417, 262)
        Me.TXT_SSF_StarNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_StarNote.Name = "TXT_SSF_StarNote"
        Me.TXT_SSF_StarNote.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SSF_StarNote.TabIndex = 2142
        Me.TXT_SSF_StarNote.Text = "STAR SYSTEM NOTE"
        Me.TXT_SSF_StarNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(413, 212)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(4, 40)
        Me.Label46.TabIndex = 2141
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label47.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(413, 162)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(4, 40)
        Me.Label47.TabIndex = 2140
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(413, 112)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(4, 40)
        Me.Label48.TabIndex = 2139
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(413, 62)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(4, 40)
        Me.Label49.TabIndex = 2138
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SSF_Services_WD0
        '
        Me.Clear_SSF_Services_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SSF_Services_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SSF_Services_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SSF_Services_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SSF_Services_WD0.Location = New System.Drawing.Point(765, 232)
        Me.Clear_SSF_Services_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SSF_Services_WD0.Name = "Clear_SSF_Services_WD0"
        Me.Clear_SSF_Services_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SSF_Services_WD0.TabIndex = 2136
        Me.Clear_SSF_Services_WD0.Text = "r"
        Me.Clear_SSF_Services_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SSF_Services
        '
        Me.Value_SSF_Services.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SSF_Services.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_Services.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_Services.Location = New System.Drawing.Point(417, 231)
        Me.Value_SSF_Services.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_Services.Name = "Value_SSF_Services"
        Me.Value_SSF_Services.Size = New System.Drawing.Size(342, 20)
        Me.Value_SSF_Services.TabIndex = 2135
        Me.Value_SSF_Services.Text = "SELECT TYPE"
        Me.Value_SSF_Services.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SSF_Services
        '
        Me.TXT_SSF_Services.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_Services.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_Services.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_Services.Location = New System.Drawing.Point(417, 212)
        Me.TXT_SSF_Services.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_Services.Name = "TXT_SSF_Services"
        Me.TXT_SSF_Services.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SSF_Services.TabIndex = 2134
        Me.TXT_SSF_Services.Text = "LOCATION SERVICES"
        Me.TXT_SSF_Services.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label53.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(415, 251)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(344, 1)
        Me.Label53.TabIndex = 2137
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SSF_InnerSystemLocs_WD0
        '
        Me.Clear_SSF_InnerSystemLocs_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SSF_InnerSystemLocs_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SSF_InnerSystemLocs_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SSF_InnerSystemLocs_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SSF_InnerSystemLocs_WD0.Location = New System.Drawing.Point(765, 182)
        Me.Clear_SSF_InnerSystemLocs_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SSF_InnerSystemLocs_WD0.Name = "Clear_SSF_InnerSystemLocs_WD0"
        Me.Clear_SSF_InnerSystemLocs_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SSF_InnerSystemLocs_WD0.TabIndex = 2132
        Me.Clear_SSF_InnerSystemLocs_WD0.Text = "r"
        Me.Clear_SSF_InnerSystemLocs_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SSF_InnerSystemLocs
        '
        Me.Value_SSF_InnerSystemLocs.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SSF_InnerSystemLocs.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_InnerSystemLocs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_InnerSystemLocs.Location = New System.Drawing.Point(417, 181)
        Me.Value_SSF_InnerSystemLocs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_InnerSystemLocs.Name = "Value_SSF_InnerSystemLocs"
        Me.Value_SSF_InnerSystemLocs.Size = New System.Drawing.Size(342, 20)
        Me.Value_SSF_InnerSystemLocs.TabIndex = 2131
        Me.Value_SSF_InnerSystemLocs.Text = "SELECT TYPE"
        Me.Value_SSF_InnerSystemLocs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SSF_InnerSystemLocs
        '
        Me.TXT_SSF_InnerSystemLocs.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_InnerSystemLocs.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_InnerSystemLocs.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_InnerSystemLocs.Location = New System.Drawing.Point(417, 162)
        Me.TXT_SSF_InnerSystemLocs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_InnerSystemLocs.Name = "TXT_SSF_InnerSystemLocs"
        Me.TXT_SSF_InnerSystemLocs.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SSF_InnerSystemLocs.TabIndex = 2130
        Me.TXT_SSF_InnerSystemLocs.Text = "INNER SYSTEM LOCATIONS"
        Me.TXT_SSF_InnerSystemLocs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label57.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(415, 201)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(344, 1)
        Me.Label57.TabIndex = 2133
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SSF_Allegiance_WD0
        '
        Me.Clear_SSF_Allegiance_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SSF_Allegiance_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SSF_Allegiance_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SSF_Allegiance_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SSF_Allegiance_WD0.Location = New System.Drawing.Point(765, 132)
        Me.Clear_SSF_Allegiance_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SSF_Allegiance_WD0.Name = "Clear_SSF_Allegiance_WD0"
        Me.Clear_SSF_Allegiance_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SSF_Allegiance_WD0.TabIndex = 2128
        Me.Clear_SSF_Allegiance_WD0.Text = "r"
        Me.Clear_SSF_Allegiance_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SSF_Allegiance
        '
        Me.Value_SSF_Allegiance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SSF_Allegiance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_Allegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_Allegiance.Location = New System.Drawing.Point(417, 131)
        Me.Value_SSF_Allegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_Allegiance.Name = "Value_SSF_Allegiance"
        Me.Value_SSF_Allegiance.Size = New System.Drawing.Size(342, 20)
        Me.Value_SSF_Allegiance.TabIndex = 2127
        Me.Value_SSF_Allegiance.Text = "SELECT SUPERPOWER"
        Me.Value_SSF_Allegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SSF_Allegiance
        '
        Me.TXT_SSF_Allegiance.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_Allegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_Allegiance.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_Allegiance.Location = New System.Drawing.Point(417, 112)
        Me.TXT_SSF_Allegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_Allegiance.Name = "TXT_SSF_Allegiance"
        Me.TXT_SSF_Allegiance.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SSF_Allegiance.TabIndex = 2126
        Me.TXT_SSF_Allegiance.Text = "ALLEGIANCE"
        Me.TXT_SSF_Allegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label61.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(415, 151)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(344, 1)
        Me.Label61.TabIndex = 2129
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SSF_Security_WD0
        '
        Me.Clear_SSF_Security_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SSF_Security_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SSF_Security_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SSF_Security_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SSF_Security_WD0.Location = New System.Drawing.Point(765, 82)
        Me.Clear_SSF_Security_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SSF_Security_WD0.Name = "Clear_SSF_Security_WD0"
        Me.Clear_SSF_Security_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SSF_Security_WD0.TabIndex = 2124
        Me.Clear_SSF_Security_WD0.Text = "r"
        Me.Clear_SSF_Security_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SSF_Security
        '
        Me.Value_SSF_Security.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SSF_Security.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_Security.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_Security.Location = New System.Drawing.Point(417, 81)
        Me.Value_SSF_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_Security.Name = "Value_SSF_Security"
        Me.Value_SSF_Security.Size = New System.Drawing.Size(342, 20)
        Me.Value_SSF_Security.TabIndex = 2123
        Me.Value_SSF_Security.Text = "SELECT STATE"
        Me.Value_SSF_Security.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SSF_Security
        '
        Me.TXT_SSF_Security.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_Security.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_Security.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_Security.Location = New System.Drawing.Point(417, 62)
        Me.TXT_SSF_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_Security.Name = "TXT_SSF_Security"
        Me.TXT_SSF_Security.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SSF_Security.TabIndex = 2122
        Me.TXT_SSF_Security.Text = "SECURITY STATE"
        Me.TXT_SSF_Security.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label65.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(415, 101)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(344, 1)
        Me.Label65.TabIndex = 2125
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SSF_Government_WD0
        '
        Me.Clear_SSF_Government_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SSF_Government_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SSF_Government_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SSF_Government_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SSF_Government_WD0.Location = New System.Drawing.Point(765, 32)
        Me.Clear_SSF_Government_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SSF_Government_WD0.Name = "Clear_SSF_Government_WD0"
        Me.Clear_SSF_Government_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SSF_Government_WD0.TabIndex = 2119
        Me.Clear_SSF_Government_WD0.Text = "r"
        Me.Clear_SSF_Government_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SSF_Government
        '
        Me.Value_SSF_Government.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SSF_Government.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_Government.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_Government.Location = New System.Drawing.Point(417, 31)
        Me.Value_SSF_Government.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_Government.Name = "Value_SSF_Government"
        Me.Value_SSF_Government.Size = New System.Drawing.Size(342, 20)
        Me.Value_SSF_Government.TabIndex = 2120
        Me.Value_SSF_Government.Text = "SELECT TYPE"
        Me.Value_SSF_Government.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SSF_Government
        '
        Me.TXT_SSF_Government.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_Government.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_Government.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_Government.Location = New System.Drawing.Point(417, 12)
        Me.TXT_SSF_Government.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_Government.Name = "TXT_SSF_Government"
        Me.TXT_SSF_Government.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SSF_Government.TabIndex = 2117
        Me.TXT_SSF_Government.Text = "GOVERNMENT TYPE"
        Me.TXT_SSF_Government.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(415, 51)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(344, 1)
        Me.Label40.TabIndex = 2121
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(413, 12)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(4, 40)
        Me.Label41.TabIndex = 2118
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_SSF_HasLandables
        '
        Me.TXT_SSF_HasLandables.AutoEllipsis = True
        Me.TXT_SSF_HasLandables.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_HasLandables.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_HasLandables.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_HasLandables.Location = New System.Drawing.Point(846, 35)
        Me.TXT_SSF_HasLandables.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_HasLandables.Name = "TXT_SSF_HasLandables"
        Me.TXT_SSF_HasLandables.Size = New System.Drawing.Size(335, 20)
        Me.TXT_SSF_HasLandables.TabIndex = 2115
        Me.TXT_SSF_HasLandables.Text = "HAS LANDABLE PLANETS"
        Me.TXT_SSF_HasLandables.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBX_SSF_HasLandables
        '
        Me.CBX_SSF_HasLandables.BackColor = System.Drawing.Color.Black
        Me.CBX_SSF_HasLandables.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_SSF_HasLandables.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_SSF_HasLandables.ForeColor = System.Drawing.Color.Black
        Me.CBX_SSF_HasLandables.Location = New System.Drawing.Point(824, 37)
        Me.CBX_SSF_HasLandables.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_SSF_HasLandables.Name = "CBX_SSF_HasLandables"
        Me.CBX_SSF_HasLandables.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_SSF_HasLandables.Size = New System.Drawing.Size(14, 14)
        Me.CBX_SSF_HasLandables.TabIndex = 2116
        Me.CBX_SSF_HasLandables.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(7, 262)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(4, 40)
        Me.Label2.TabIndex = 2114
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SSF_Economy_WD0
        '
        Me.Clear_SSF_Economy_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SSF_Economy_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SSF_Economy_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SSF_Economy_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SSF_Economy_WD0.Location = New System.Drawing.Point(359, 282)
        Me.Clear_SSF_Economy_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SSF_Economy_WD0.Name = "Clear_SSF_Economy_WD0"
        Me.Clear_SSF_Economy_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SSF_Economy_WD0.TabIndex = 2112
        Me.Clear_SSF_Economy_WD0.Text = "r"
        Me.Clear_SSF_Economy_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SSF_Economy
        '
        Me.Value_SSF_Economy.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SSF_Economy.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_Economy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_Economy.Location = New System.Drawing.Point(11, 281)
        Me.Value_SSF_Economy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_Economy.Name = "Value_SSF_Economy"
        Me.Value_SSF_Economy.Size = New System.Drawing.Size(342, 20)
        Me.Value_SSF_Economy.TabIndex = 2111
        Me.Value_SSF_Economy.Text = "SELECT TYPE"
        Me.Value_SSF_Economy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SSF_Economy
        '
        Me.TXT_SSF_Economy.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_Economy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_Economy.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_Economy.Location = New System.Drawing.Point(11, 262)
        Me.TXT_SSF_Economy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_Economy.Name = "TXT_SSF_Economy"
        Me.TXT_SSF_Economy.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SSF_Economy.TabIndex = 2110
        Me.TXT_SSF_Economy.Text = "PRIMARY ECONOMY"
        Me.TXT_SSF_Economy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(9, 301)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(344, 1)
        Me.Label36.TabIndex = 2113
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(7, 212)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(4, 40)
        Me.Label33.TabIndex = 2109
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(7, 162)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(4, 40)
        Me.Label32.TabIndex = 2108
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(7, 112)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(4, 40)
        Me.Label31.TabIndex = 2107
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(7, 62)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(4, 40)
        Me.Label30.TabIndex = 2106
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SSF_FactionState_WD0
        '
        Me.Clear_SSF_FactionState_WD0.BackColor = System.Drawing.Color.Black
    End Sub
End Class
