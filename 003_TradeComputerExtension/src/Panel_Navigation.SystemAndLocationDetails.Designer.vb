Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Navigation))
        Me.SSD_Value_LS1.TabIndex = 1960
        Me.SSD_Value_LS1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SSD_PIC_Allegiance
        '
        Me.SSD_PIC_Allegiance.BackColor = System.Drawing.Color.Black
        Me.SSD_PIC_Allegiance.Location = New System.Drawing.Point(199, 79)
        Me.SSD_PIC_Allegiance.Name = "SSD_PIC_Allegiance"
        Me.SSD_PIC_Allegiance.Size = New System.Drawing.Size(40, 40)
        Me.SSD_PIC_Allegiance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_PIC_Allegiance.TabIndex = 2278
        Me.SSD_PIC_Allegiance.TabStop = False
        '
        'SSD_BTN_DeleteUnregistered
        '
        Me.SSD_BTN_DeleteUnregistered.BackColor = System.Drawing.Color.Black
        Me.SSD_BTN_DeleteUnregistered.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SSD_BTN_DeleteUnregistered.Cursor = System.Windows.Forms.Cursors.Default
        Me.SSD_BTN_DeleteUnregistered.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_BTN_DeleteUnregistered.ForeColor = System.Drawing.Color.White
        Me.SSD_BTN_DeleteUnregistered.Image = My.Resources.Resources.Trash
        Me.SSD_BTN_DeleteUnregistered.Location = New System.Drawing.Point(117, 284)
        Me.SSD_BTN_DeleteUnregistered.Name = "SSD_BTN_DeleteUnregistered"
        Me.SSD_BTN_DeleteUnregistered.Size = New System.Drawing.Size(30, 24)
        Me.SSD_BTN_DeleteUnregistered.TabIndex = 2279
        Me.SSD_BTN_DeleteUnregistered.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SSD_BTN_DeleteUnregistered.Visible = False
        '
        'SSD_Value_Loc9
        '
        Me.SSD_Value_Loc9.AutoEllipsis = True
        Me.SSD_Value_Loc9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_Loc9.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Loc9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Loc9.Location = New System.Drawing.Point(521, 287)
        Me.SSD_Value_Loc9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Loc9.Name = "SSD_Value_Loc9"
        Me.SSD_Value_Loc9.Size = New System.Drawing.Size(296, 20)
        Me.SSD_Value_Loc9.TabIndex = 2280
        Me.SSD_Value_Loc9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SSD_Value_Loc9.Visible = False
        '
        'SSD_Value_Loc8
        '
        Me.SSD_Value_Loc8.AutoEllipsis = True
        Me.SSD_Value_Loc8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_Loc8.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Loc8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Loc8.Location = New System.Drawing.Point(521, 261)
        Me.SSD_Value_Loc8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Loc8.Name = "SSD_Value_Loc8"
        Me.SSD_Value_Loc8.Size = New System.Drawing.Size(296, 20)
        Me.SSD_Value_Loc8.TabIndex = 2281
        Me.SSD_Value_Loc8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SSD_Value_Loc8.Visible = False
        '
        'SSD_BTN_SetBookmark
        '
        Me.SSD_BTN_SetBookmark.BackColor = System.Drawing.Color.Black
        Me.SSD_BTN_SetBookmark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SSD_BTN_SetBookmark.Cursor = System.Windows.Forms.Cursors.Default
        Me.SSD_BTN_SetBookmark.Image = CType(resources.GetObject("MDD_BTN_SetBookmark.Image"), System.Drawing.Image)
        Me.SSD_BTN_SetBookmark.Location = New System.Drawing.Point(81, 284)
        Me.SSD_BTN_SetBookmark.Name = "SSD_BTN_SetBookmark"
        Me.SSD_BTN_SetBookmark.Size = New System.Drawing.Size(30, 24)
        Me.SSD_BTN_SetBookmark.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_BTN_SetBookmark.TabIndex = 2282
        Me.SSD_BTN_SetBookmark.TabStop = False
        '
        'SSD_BTN_SetRegionCenter
        '
        Me.SSD_BTN_SetRegionCenter.BackColor = System.Drawing.Color.Black
        Me.SSD_BTN_SetRegionCenter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SSD_BTN_SetRegionCenter.Cursor = System.Windows.Forms.Cursors.Default
        Me.SSD_BTN_SetRegionCenter.Location = New System.Drawing.Point(45, 284)
        Me.SSD_BTN_SetRegionCenter.Name = "SSD_BTN_SetRegionCenter"
        Me.SSD_BTN_SetRegionCenter.Size = New System.Drawing.Size(30, 24)
        Me.SSD_BTN_SetRegionCenter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_BTN_SetRegionCenter.TabIndex = 2283
        Me.SSD_BTN_SetRegionCenter.TabStop = False
        '
        'SSD_BTN_SetDestination
        '
        Me.SSD_BTN_SetDestination.BackColor = System.Drawing.Color.Black
        Me.SSD_BTN_SetDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SSD_BTN_SetDestination.Cursor = System.Windows.Forms.Cursors.Default
        Me.SSD_BTN_SetDestination.Image = CType(resources.GetObject("MDD_BTN_SetDestination.Image"), System.Drawing.Image)
        Me.SSD_BTN_SetDestination.Location = New System.Drawing.Point(9, 284)
        Me.SSD_BTN_SetDestination.Name = "SSD_BTN_SetDestination"
        Me.SSD_BTN_SetDestination.Size = New System.Drawing.Size(30, 24)
        Me.SSD_BTN_SetDestination.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_BTN_SetDestination.TabIndex = 2284
        Me.SSD_BTN_SetDestination.TabStop = False
        '
        'SSD_SB_Locs
        '
        Me.SSD_SB_Locs.LargeChange = 1
        Me.SSD_SB_Locs.Location = New System.Drawing.Point(823, 79)
        Me.SSD_SB_Locs.Maximum = 0
        Me.SSD_SB_Locs.Name = "SSD_SB_Locs"
        Me.SSD_SB_Locs.Size = New System.Drawing.Size(14, 228)
        Me.SSD_SB_Locs.TabIndex = 2285
        '
        'SSD_Value_Loc7
        '
        Me.SSD_Value_Loc7.AutoEllipsis = True
        Me.SSD_Value_Loc7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_Loc7.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Loc7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Loc7.Location = New System.Drawing.Point(521, 235)
        Me.SSD_Value_Loc7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Loc7.Name = "SSD_Value_Loc7"
        Me.SSD_Value_Loc7.Size = New System.Drawing.Size(296, 20)
        Me.SSD_Value_Loc7.TabIndex = 2286
        Me.SSD_Value_Loc7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SSD_Value_Loc7.Visible = False
        '
        'SSD_Value_Loc6
        '
        Me.SSD_Value_Loc6.AutoEllipsis = True
        Me.SSD_Value_Loc6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_Loc6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Loc6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Loc6.Location = New System.Drawing.Point(521, 209)
        Me.SSD_Value_Loc6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Loc6.Name = "SSD_Value_Loc6"
        Me.SSD_Value_Loc6.Size = New System.Drawing.Size(296, 20)
        Me.SSD_Value_Loc6.TabIndex = 2287
        Me.SSD_Value_Loc6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SSD_Value_Loc6.Visible = False
        '
        'SSD_Value_SystemEco
        '
        Me.SSD_Value_SystemEco.AutoEllipsis = True
        Me.SSD_Value_SystemEco.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_SystemEco.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SystemEco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemEco.Location = New System.Drawing.Point(246, 295)
        Me.SSD_Value_SystemEco.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SystemEco.Name = "SSD_Value_SystemEco"
        Me.SSD_Value_SystemEco.Size = New System.Drawing.Size(117, 18)
        Me.SSD_Value_SystemEco.TabIndex = 2288
        Me.SSD_Value_SystemEco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_Loc5
        '
        Me.SSD_Value_Loc5.AutoEllipsis = True
        Me.SSD_Value_Loc5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_Loc5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Loc5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Loc5.Location = New System.Drawing.Point(521, 183)
        Me.SSD_Value_Loc5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Loc5.Name = "SSD_Value_Loc5"
        Me.SSD_Value_Loc5.Size = New System.Drawing.Size(296, 20)
        Me.SSD_Value_Loc5.TabIndex = 2289
        Me.SSD_Value_Loc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SSD_Value_Loc5.Visible = False
        '
        'SSD_TXT_SystemEco
        '
        Me.SSD_TXT_SystemEco.AutoEllipsis = True
        Me.SSD_TXT_SystemEco.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SystemEco.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SystemEco.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SystemEco.Location = New System.Drawing.Point(246, 275)
        Me.SSD_TXT_SystemEco.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SystemEco.Name = "SSD_TXT_SystemEco"
        Me.SSD_TXT_SystemEco.Size = New System.Drawing.Size(117, 20)
        Me.SSD_TXT_SystemEco.TabIndex = 2290
        Me.SSD_TXT_SystemEco.Text = "SYSTEM ECONOMY"
        Me.SSD_TXT_SystemEco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_Loc4
        '
        Me.SSD_Value_Loc4.AutoEllipsis = True
        Me.SSD_Value_Loc4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_Loc4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Loc4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Loc4.Location = New System.Drawing.Point(521, 157)
        Me.SSD_Value_Loc4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Loc4.Name = "SSD_Value_Loc4"
        Me.SSD_Value_Loc4.Size = New System.Drawing.Size(296, 20)
        Me.SSD_Value_Loc4.TabIndex = 2291
        Me.SSD_Value_Loc4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SSD_Value_Loc4.Visible = False
        '
        'SSD_Value_SystemFaction
        '
        Me.SSD_Value_SystemFaction.AutoEllipsis = True
        Me.SSD_Value_SystemFaction.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_SystemFaction.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SystemFaction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemFaction.Location = New System.Drawing.Point(366, 255)
        Me.SSD_Value_SystemFaction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SystemFaction.Name = "SSD_Value_SystemFaction"
        Me.SSD_Value_SystemFaction.Size = New System.Drawing.Size(117, 18)
        Me.SSD_Value_SystemFaction.TabIndex = 2292
        Me.SSD_Value_SystemFaction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_Loc3
        '
        Me.SSD_Value_Loc3.AutoEllipsis = True
        Me.SSD_Value_Loc3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_Loc3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Loc3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Loc3.Location = New System.Drawing.Point(521, 131)
        Me.SSD_Value_Loc3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Loc3.Name = "SSD_Value_Loc3"
        Me.SSD_Value_Loc3.Size = New System.Drawing.Size(296, 20)
        Me.SSD_Value_Loc3.TabIndex = 2293
        Me.SSD_Value_Loc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SSD_Value_Loc3.Visible = False
        '
        'SSD_TXT_SystemFaction
        '
        Me.SSD_TXT_SystemFaction.AutoEllipsis = True
        Me.SSD_TXT_SystemFaction.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SystemFaction.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SystemFaction.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SystemFaction.Location = New System.Drawing.Point(366, 235)
        Me.SSD_TXT_SystemFaction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SystemFaction.Name = "SSD_TXT_SystemFaction"
        Me.SSD_TXT_SystemFaction.Size = New System.Drawing.Size(117, 20)
        Me.SSD_TXT_SystemFaction.TabIndex = 2294
        Me.SSD_TXT_SystemFaction.Text = "SYSTEM FACTION"
        Me.SSD_TXT_SystemFaction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_Loc2
        '
        Me.SSD_Value_Loc2.AutoEllipsis = True
        Me.SSD_Value_Loc2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_Loc2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Loc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Loc2.Location = New System.Drawing.Point(521, 105)
        Me.SSD_Value_Loc2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Loc2.Name = "SSD_Value_Loc2"
        Me.SSD_Value_Loc2.Size = New System.Drawing.Size(296, 20)
        Me.SSD_Value_Loc2.TabIndex = 2295
        Me.SSD_Value_Loc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SSD_Value_Loc2.Visible = False
        '
        'SSD_Value_SystemFState
        '
        Me.SSD_Value_SystemFState.AutoEllipsis = True
        Me.SSD_Value_SystemFState.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_SystemFState.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SystemFState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemFState.Location = New System.Drawing.Point(366, 215)
        Me.SSD_Value_SystemFState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SystemFState.Name = "SSD_Value_SystemFState"
        Me.SSD_Value_SystemFState.Size = New System.Drawing.Size(117, 18)
        Me.SSD_Value_SystemFState.TabIndex = 2296
        Me.SSD_Value_SystemFState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_Loc1
        '
        Me.SSD_Value_Loc1.AutoEllipsis = True
        Me.SSD_Value_Loc1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_Loc1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Loc1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Loc1.Location = New System.Drawing.Point(521, 79)
        Me.SSD_Value_Loc1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Loc1.Name = "SSD_Value_Loc1"
        Me.SSD_Value_Loc1.Size = New System.Drawing.Size(296, 20)
        Me.SSD_Value_Loc1.TabIndex = 2297
        Me.SSD_Value_Loc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SSD_Value_Loc1.Visible = False
        '
        'SSD_HighLightRow
        '
        Me.SSD_HighLightRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_HighLightRow.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_HighLightRow.ForeColor = System.Drawing.Color.Black
        Me.SSD_HighLightRow.Location = New System.Drawing.Point(519, 77)
        Me.SSD_HighLightRow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_HighLightRow.Name = "SSD_HighLightRow"
        Me.SSD_HighLightRow.Size = New System.Drawing.Size(300, 24)
        Me.SSD_HighLightRow.TabIndex = 2298
        Me.SSD_HighLightRow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SSD_HighLightRow.Visible = False
        '
        'SSD_TXT_SystemFState
        '
        Me.SSD_TXT_SystemFState.AutoEllipsis = True
        Me.SSD_TXT_SystemFState.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SystemFState.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SystemFState.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SystemFState.Location = New System.Drawing.Point(366, 195)
        Me.SSD_TXT_SystemFState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SystemFState.Name = "SSD_TXT_SystemFState"
        Me.SSD_TXT_SystemFState.Size = New System.Drawing.Size(117, 20)
        Me.SSD_TXT_SystemFState.TabIndex = 2299
        Me.SSD_TXT_SystemFState.Text = "FACTION STATE"
        Me.SSD_TXT_SystemFState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_SystemSec
        '
        Me.SSD_Value_SystemSec.AutoEllipsis = True
        Me.SSD_Value_SystemSec.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_SystemSec.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SystemSec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemSec.Location = New System.Drawing.Point(366, 175)
        Me.SSD_Value_SystemSec.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SystemSec.Name = "SSD_Value_SystemSec"
        Me.SSD_Value_SystemSec.Size = New System.Drawing.Size(117, 18)
        Me.SSD_Value_SystemSec.TabIndex = 2300
        Me.SSD_Value_SystemSec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_TXT_SystemSec
        '
        Me.SSD_TXT_SystemSec.AutoEllipsis = True
        Me.SSD_TXT_SystemSec.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SystemSec.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SystemSec.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SystemSec.Location = New System.Drawing.Point(366, 155)
        Me.SSD_TXT_SystemSec.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SystemSec.Name = "SSD_TXT_SystemSec"
        Me.SSD_TXT_SystemSec.Size = New System.Drawing.Size(117, 20)
        Me.SSD_TXT_SystemSec.TabIndex = 2301
        Me.SSD_TXT_SystemSec.Text = "SECURITY"
        Me.SSD_TXT_SystemSec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_SystemGov
        '
        Me.SSD_Value_SystemGov.AutoEllipsis = True
        Me.SSD_Value_SystemGov.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_SystemGov.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SystemGov.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemGov.Location = New System.Drawing.Point(366, 135)
        Me.SSD_Value_SystemGov.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SystemGov.Name = "SSD_Value_SystemGov"
        Me.SSD_Value_SystemGov.Size = New System.Drawing.Size(117, 18)
        Me.SSD_Value_SystemGov.TabIndex = 2302
        Me.SSD_Value_SystemGov.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_TXT_SystemGov
        '
        Me.SSD_TXT_SystemGov.AutoEllipsis = True
        Me.SSD_TXT_SystemGov.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SystemGov.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SystemGov.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SystemGov.Location = New System.Drawing.Point(366, 115)
        Me.SSD_TXT_SystemGov.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SystemGov.Name = "SSD_TXT_SystemGov"
        Me.SSD_TXT_SystemGov.Size = New System.Drawing.Size(117, 20)
        Me.SSD_TXT_SystemGov.TabIndex = 2303
        Me.SSD_TXT_SystemGov.Text = "SYSTEM GOVERNMENT"
        Me.SSD_TXT_SystemGov.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_SystemAllegiance
        '
        Me.SSD_Value_SystemAllegiance.AutoEllipsis = True
        Me.SSD_Value_SystemAllegiance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_SystemAllegiance.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SystemAllegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemAllegiance.Location = New System.Drawing.Point(366, 95)
        Me.SSD_Value_SystemAllegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SystemAllegiance.Name = "SSD_Value_SystemAllegiance"
        Me.SSD_Value_SystemAllegiance.Size = New System.Drawing.Size(117, 18)
        Me.SSD_Value_SystemAllegiance.TabIndex = 2304
        Me.SSD_Value_SystemAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_TXT_SystemAllegiance
        '
        Me.SSD_TXT_SystemAllegiance.AutoEllipsis = True
        Me.SSD_TXT_SystemAllegiance.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SystemAllegiance.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SystemAllegiance.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SystemAllegiance.Location = New System.Drawing.Point(366, 75)
        Me.SSD_TXT_SystemAllegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SystemAllegiance.Name = "SSD_TXT_SystemAllegiance"
        Me.SSD_TXT_SystemAllegiance.Size = New System.Drawing.Size(117, 20)
        Me.SSD_TXT_SystemAllegiance.TabIndex = 2305
        Me.SSD_TXT_SystemAllegiance.Text = "SYSTEM ALLEGIANCE"
        Me.SSD_TXT_SystemAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_LVisit
        '
        Me.SSD_Value_LVisit.AutoEllipsis = True
        Me.SSD_Value_LVisit.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_LVisit.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_LVisit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_LVisit.Location = New System.Drawing.Point(246, 215)
        Me.SSD_Value_LVisit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_LVisit.Name = "SSD_Value_LVisit"
        Me.SSD_Value_LVisit.Size = New System.Drawing.Size(117, 18)
        Me.SSD_Value_LVisit.TabIndex = 2306
        Me.SSD_Value_LVisit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_TXT_LVisit
        '
        Me.SSD_TXT_LVisit.AutoEllipsis = True
        Me.SSD_TXT_LVisit.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_LVisit.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_LVisit.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_LVisit.Location = New System.Drawing.Point(246, 195)
        Me.SSD_TXT_LVisit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_LVisit.Name = "SSD_TXT_LVisit"
        Me.SSD_TXT_LVisit.Size = New System.Drawing.Size(117, 20)
        Me.SSD_TXT_LVisit.TabIndex = 2307
        Me.SSD_TXT_LVisit.Text = "LAST VISIT"
        Me.SSD_TXT_LVisit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_Scoopable
        '
        Me.SSD_Value_Scoopable.AutoEllipsis = True
        Me.SSD_Value_Scoopable.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_Scoopable.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Scoopable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Scoopable.Location = New System.Drawing.Point(246, 255)
        Me.SSD_Value_Scoopable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Scoopable.Name = "SSD_Value_Scoopable"
        Me.SSD_Value_Scoopable.Size = New System.Drawing.Size(117, 18)
        Me.SSD_Value_Scoopable.TabIndex = 2308
        Me.SSD_Value_Scoopable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_TXT_Scoopable
        '
        Me.SSD_TXT_Scoopable.AutoEllipsis = True
        Me.SSD_TXT_Scoopable.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_Scoopable.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_Scoopable.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_Scoopable.Location = New System.Drawing.Point(246, 235)
        Me.SSD_TXT_Scoopable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_Scoopable.Name = "SSD_TXT_Scoopable"
        Me.SSD_TXT_Scoopable.Size = New System.Drawing.Size(117, 20)
        Me.SSD_TXT_Scoopable.TabIndex = 2309
        Me.SSD_TXT_Scoopable.Text = "SCOOPABLE"
        Me.SSD_TXT_Scoopable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_Visits
        '
        Me.SSD_Value_Visits.AutoEllipsis = True
        Me.SSD_Value_Visits.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_Visits.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Visits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Visits.Location = New System.Drawing.Point(246, 175)
        Me.SSD_Value_Visits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Visits.Name = "SSD_Value_Visits"
        Me.SSD_Value_Visits.Size = New System.Drawing.Size(117, 18)
        Me.SSD_Value_Visits.TabIndex = 2310
        Me.SSD_Value_Visits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_TXT_NoVisits
        '
        Me.SSD_TXT_NoVisits.AutoEllipsis = True
        Me.SSD_TXT_NoVisits.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_NoVisits.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_NoVisits.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_NoVisits.Location = New System.Drawing.Point(246, 155)
        Me.SSD_TXT_NoVisits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_NoVisits.Name = "SSD_TXT_NoVisits"
        Me.SSD_TXT_NoVisits.Size = New System.Drawing.Size(117, 20)
        Me.SSD_TXT_NoVisits.TabIndex = 2311
        Me.SSD_TXT_NoVisits.Text = "VISITS"
        Me.SSD_TXT_NoVisits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_SOK
        '
        Me.SSD_Value_SOK.AutoEllipsis = True
        Me.SSD_Value_SOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_SOK.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SOK.Location = New System.Drawing.Point(246, 135)
        Me.SSD_Value_SOK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SOK.Name = "SSD_Value_SOK"
        Me.SSD_Value_SOK.Size = New System.Drawing.Size(117, 18)
        Me.SSD_Value_SOK.TabIndex = 2312
        Me.SSD_Value_SOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_TXT_SOK
        '
        Me.SSD_TXT_SOK.AutoEllipsis = True
        Me.SSD_TXT_SOK.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SOK.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SOK.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SOK.Location = New System.Drawing.Point(246, 115)
        Me.SSD_TXT_SOK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SOK.Name = "SSD_TXT_SOK"
        Me.SSD_TXT_SOK.Size = New System.Drawing.Size(117, 20)
        Me.SSD_TXT_SOK.TabIndex = 2313
        Me.SSD_TXT_SOK.Text = "STATE OF KNOWLEDGE"
        Me.SSD_TXT_SOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_StarClass
        '
        Me.SSD_Value_StarClass.AutoEllipsis = True
        Me.SSD_Value_StarClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_StarClass.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_StarClass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_StarClass.Location = New System.Drawing.Point(246, 95)
        Me.SSD_Value_StarClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_StarClass.Name = "SSD_Value_StarClass"
        Me.SSD_Value_StarClass.Size = New System.Drawing.Size(117, 18)
        Me.SSD_Value_StarClass.TabIndex = 2314
        Me.SSD_Value_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_TXT_StarClass
        '
        Me.SSD_TXT_StarClass.AutoEllipsis = True
        Me.SSD_TXT_StarClass.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_StarClass.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_StarClass.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_StarClass.Location = New System.Drawing.Point(246, 75)
        Me.SSD_TXT_StarClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_StarClass.Name = "SSD_TXT_StarClass"
        Me.SSD_TXT_StarClass.Size = New System.Drawing.Size(117, 20)
        Me.SSD_TXT_StarClass.TabIndex = 2315
        Me.SSD_TXT_StarClass.Text = "STAR CLASS"
        Me.SSD_TXT_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_PIC_Star
        '
        Me.SSD_PIC_Star.BackColor = System.Drawing.Color.Black
        Me.SSD_PIC_Star.Location = New System.Drawing.Point(7, 79)
        Me.SSD_PIC_Star.Name = "SSD_PIC_Star"
        Me.SSD_PIC_Star.Size = New System.Drawing.Size(232, 154)
        Me.SSD_PIC_Star.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_PIC_Star.TabIndex = 2316
        Me.SSD_PIC_Star.TabStop = False
        '
        'SSD_TXT_StarSystemName
        '
        Me.SSD_TXT_StarSystemName.AutoEllipsis = True
        Me.SSD_TXT_StarSystemName.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_StarSystemName.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_StarSystemName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_TXT_StarSystemName.Location = New System.Drawing.Point(7, 16)
        Me.SSD_TXT_StarSystemName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_StarSystemName.Name = "SSD_TXT_StarSystemName"
        Me.SSD_TXT_StarSystemName.Size = New System.Drawing.Size(687, 30)
        Me.SSD_TXT_StarSystemName.TabIndex = 2317
        Me.SSD_TXT_StarSystemName.Text = "STAR SYSTEM"
        Me.SSD_TXT_StarSystemName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(7, 73)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(476, 1)
        Me.Label5.TabIndex = 2318
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Value_Coordinates
        '
        Me.SSD_Value_Coordinates.AutoEllipsis = True
        Me.SSD_Value_Coordinates.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_Coordinates.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Coordinates.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Coordinates.Location = New System.Drawing.Point(7, 237)
        Me.SSD_Value_Coordinates.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Coordinates.Name = "SSD_Value_Coordinates"
        Me.SSD_Value_Coordinates.Size = New System.Drawing.Size(232, 18)
        Me.SSD_Value_Coordinates.TabIndex = 2319
        Me.SSD_Value_Coordinates.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_BTN_InnerLocs
        '
        Me.SSD_BTN_InnerLocs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_BTN_InnerLocs.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_BTN_InnerLocs.ForeColor = System.Drawing.Color.Black
        Me.SSD_BTN_InnerLocs.Location = New System.Drawing.Point(501, 55)
        Me.SSD_BTN_InnerLocs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_BTN_InnerLocs.Name = "SSD_BTN_InnerLocs"
        Me.SSD_BTN_InnerLocs.Size = New System.Drawing.Size(168, 18)
        Me.SSD_BTN_InnerLocs.TabIndex = 2320
        Me.SSD_BTN_InnerLocs.Text = "LOCATIONS"
        Me.SSD_BTN_InnerLocs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_PIC_Loc9
        '
        Me.SSD_PIC_Loc9.BackColor = System.Drawing.Color.Black
        Me.SSD_PIC_Loc9.Location = New System.Drawing.Point(501, 287)
        Me.SSD_PIC_Loc9.Name = "SSD_PIC_Loc9"
        Me.SSD_PIC_Loc9.Size = New System.Drawing.Size(20, 20)
        Me.SSD_PIC_Loc9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_PIC_Loc9.TabIndex = 2321
        Me.SSD_PIC_Loc9.TabStop = False
        Me.SSD_PIC_Loc9.Visible = False
        '
        'SSD_PIC_Loc8
        '
        Me.SSD_PIC_Loc8.BackColor = System.Drawing.Color.Black
        Me.SSD_PIC_Loc8.Location = New System.Drawing.Point(501, 261)
        Me.SSD_PIC_Loc8.Name = "SSD_PIC_Loc8"
        Me.SSD_PIC_Loc8.Size = New System.Drawing.Size(20, 20)
        Me.SSD_PIC_Loc8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_PIC_Loc8.TabIndex = 2322
        Me.SSD_PIC_Loc8.TabStop = False
        Me.SSD_PIC_Loc8.Visible = False
        '
        'SSD_PIC_Loc7
        '
        Me.SSD_PIC_Loc7.BackColor = System.Drawing.Color.Black
        Me.SSD_PIC_Loc7.Location = New System.Drawing.Point(501, 235)
        Me.SSD_PIC_Loc7.Name = "SSD_PIC_Loc7"
        Me.SSD_PIC_Loc7.Size = New System.Drawing.Size(20, 20)
        Me.SSD_PIC_Loc7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_PIC_Loc7.TabIndex = 2323
        Me.SSD_PIC_Loc7.TabStop = False
        Me.SSD_PIC_Loc7.Visible = False
        '
        'SSD_PIC_Loc6
        '
        Me.SSD_PIC_Loc6.BackColor = System.Drawing.Color.Black
        Me.SSD_PIC_Loc6.Location = New System.Drawing.Point(501, 209)
        Me.SSD_PIC_Loc6.Name = "SSD_PIC_Loc6"
        Me.SSD_PIC_Loc6.Size = New System.Drawing.Size(20, 20)
        Me.SSD_PIC_Loc6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_PIC_Loc6.TabIndex = 2324
        Me.SSD_PIC_Loc6.TabStop = False
        Me.SSD_PIC_Loc6.Visible = False
        '
        'SSD_PIC_Loc5
        '
        Me.SSD_PIC_Loc5.BackColor = System.Drawing.Color.Black
        Me.SSD_PIC_Loc5.Location = New System.Drawing.Point(501, 183)
        Me.SSD_PIC_Loc5.Name = "SSD_PIC_Loc5"
        Me.SSD_PIC_Loc5.Size = New System.Drawing.Size(20, 20)
        Me.SSD_PIC_Loc5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_PIC_Loc5.TabIndex = 2325
        Me.SSD_PIC_Loc5.TabStop = False
        Me.SSD_PIC_Loc5.Visible = False
        '
        'SSD_PIC_Loc4
        '
        Me.SSD_PIC_Loc4.BackColor = System.Drawing.Color.Black
        Me.SSD_PIC_Loc4.Location = New System.Drawing.Point(501, 157)
        Me.SSD_PIC_Loc4.Name = "SSD_PIC_Loc4"
        Me.SSD_PIC_Loc4.Size = New System.Drawing.Size(20, 20)
        Me.SSD_PIC_Loc4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_PIC_Loc4.TabIndex = 2326
        Me.SSD_PIC_Loc4.TabStop = False
        Me.SSD_PIC_Loc4.Visible = False
        '
        'SSD_PIC_Loc3
        '
        Me.SSD_PIC_Loc3.BackColor = System.Drawing.Color.Black
        Me.SSD_PIC_Loc3.Location = New System.Drawing.Point(501, 131)
        Me.SSD_PIC_Loc3.Name = "SSD_PIC_Loc3"
        Me.SSD_PIC_Loc3.Size = New System.Drawing.Size(20, 20)
        Me.SSD_PIC_Loc3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_PIC_Loc3.TabIndex = 2327
        Me.SSD_PIC_Loc3.TabStop = False
        Me.SSD_PIC_Loc3.Visible = False
        '
        'SSD_PIC_Loc2
        '
        Me.SSD_PIC_Loc2.BackColor = System.Drawing.Color.Black
        Me.SSD_PIC_Loc2.Location = New System.Drawing.Point(501, 105)
        Me.SSD_PIC_Loc2.Name = "SSD_PIC_Loc2"
        Me.SSD_PIC_Loc2.Size = New System.Drawing.Size(20, 20)
        Me.SSD_PIC_Loc2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_PIC_Loc2.TabIndex = 2328
        Me.SSD_PIC_Loc2.TabStop = False
        Me.SSD_PIC_Loc2.Visible = False
        '
        'SSD_BTN_Highlight
        '
        Me.SSD_BTN_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_BTN_Highlight.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_BTN_Highlight.ForeColor = System.Drawing.Color.White
        Me.SSD_BTN_Highlight.Location = New System.Drawing.Point(7, 282)
        Me.SSD_BTN_Highlight.Name = "SSD_BTN_Highlight"
        Me.SSD_BTN_Highlight.Size = New System.Drawing.Size(34, 28)
        Me.SSD_BTN_Highlight.TabIndex = 2329
        Me.SSD_BTN_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_PIC_Loc1
        '
        Me.SSD_PIC_Loc1.BackColor = System.Drawing.Color.Black
        Me.SSD_PIC_Loc1.Location = New System.Drawing.Point(501, 79)
        Me.SSD_PIC_Loc1.Name = "SSD_PIC_Loc1"
        Me.SSD_PIC_Loc1.Size = New System.Drawing.Size(20, 20)
        Me.SSD_PIC_Loc1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_PIC_Loc1.TabIndex = 2330
        Me.SSD_PIC_Loc1.TabStop = False
        Me.SSD_PIC_Loc1.Visible = False
        '
        'FRM_SLD
        '
        Me.FRM_SLD.BackColor = System.Drawing.Color.Black
        Me.FRM_SLD.Controls.Add(Me.SLD_System)
        Me.FRM_SLD.Controls.Add(Me.SLD_Location)
        Me.FRM_SLD.Controls.Add(Me.SLD_TXT_System)
        Me.FRM_SLD.Controls.Add(Me.SLD_TXT_Name)
        Me.FRM_SLD.Controls.Add(Me.SLD_TXT_Stored)
        Me.FRM_SLD.Controls.Add(Me.SLD_TXT_Visits)
        Me.FRM_SLD.Controls.Add(Me.SLD_TXT_Distance)
        Me.FRM_SLD.Controls.Add(Me.SLD_TXT_Sector)
        Me.FRM_SLD.Controls.Add(Me.SLD_TXT_Type)
        Me.FRM_SLD.Controls.Add(Me.SLD_TXT_LVisit)
        Me.FRM_SLD.Controls.Add(Me.SLD_Stored)
        Me.FRM_SLD.Controls.Add(Me.SLD_Visits)
        Me.FRM_SLD.Controls.Add(Me.SLD_Distance)
        Me.FRM_SLD.Controls.Add(Me.SLD_Sector)
        Me.FRM_SLD.Controls.Add(Me.SLD_Type)
        Me.FRM_SLD.Controls.Add(Me.SLD_LVisit)
        Me.FRM_SLD.Controls.Add(Me.SLD_BTN_SetBookmark)
        Me.FRM_SLD.Controls.Add(Me.SLD_BTN_SetDestination)
        Me.FRM_SLD.Controls.Add(Me.PictureBox1)
        Me.FRM_SLD.Controls.Add(Me.SLD_BTN_Highlight)
        Me.FRM_SLD.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_SLD.Location = New System.Drawing.Point(12, 541)
        Me.FRM_SLD.Name = "FRM_SLD"
        Me.FRM_SLD.Size = New System.Drawing.Size(575, 322)
        Me.FRM_SLD.TabIndex = 2331
        Me.FRM_SLD.TabStop = False
        Me.FRM_SLD.Visible = False
        '
        'SLD_System
        '
        Me.SLD_System.AutoEllipsis = True
        Me.SLD_System.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SLD_System.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_System.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLD_System.Location = New System.Drawing.Point(162, 16)
        Me.SLD_System.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_System.Name = "SLD_System"
        Me.SLD_System.Size = New System.Drawing.Size(401, 20)
        Me.SLD_System.TabIndex = 2332
        Me.SLD_System.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_Location
        '
        Me.SLD_Location.AutoEllipsis = True
        Me.SLD_Location.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SLD_Location.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_Location.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLD_Location.Location = New System.Drawing.Point(162, 40)
        Me.SLD_Location.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_Location.Name = "SLD_Location"
        Me.SLD_Location.Size = New System.Drawing.Size(401, 20)
        Me.SLD_Location.TabIndex = 2333
        Me.SLD_Location.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_TXT_System
        '
        Me.SLD_TXT_System.BackColor = System.Drawing.Color.Black
        Me.SLD_TXT_System.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_TXT_System.ForeColor = System.Drawing.Color.White
        Me.SLD_TXT_System.Location = New System.Drawing.Point(7, 16)
        Me.SLD_TXT_System.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_TXT_System.Name = "SLD_TXT_System"
        Me.SLD_TXT_System.Size = New System.Drawing.Size(147, 20)
        Me.SLD_TXT_System.TabIndex = 2334
        Me.SLD_TXT_System.Text = "STAR SYSTEM"
        Me.SLD_TXT_System.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_TXT_Name
        '
        Me.SLD_TXT_Name.BackColor = System.Drawing.Color.Black
        Me.SLD_TXT_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_TXT_Name.ForeColor = System.Drawing.Color.White
        Me.SLD_TXT_Name.Location = New System.Drawing.Point(7, 40)
        Me.SLD_TXT_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_TXT_Name.Name = "SLD_TXT_Name"
        Me.SLD_TXT_Name.Size = New System.Drawing.Size(147, 20)
        Me.SLD_TXT_Name.TabIndex = 2335
        Me.SLD_TXT_Name.Text = "NAME"
        Me.SLD_TXT_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_TXT_Stored
        '
        Me.SLD_TXT_Stored.BackColor = System.Drawing.Color.Black
        Me.SLD_TXT_Stored.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_TXT_Stored.ForeColor = System.Drawing.Color.White
        Me.SLD_TXT_Stored.Location = New System.Drawing.Point(7, 136)
        Me.SLD_TXT_Stored.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_TXT_Stored.Name = "SLD_TXT_Stored"
        Me.SLD_TXT_Stored.Size = New System.Drawing.Size(147, 20)
        Me.SLD_TXT_Stored.TabIndex = 2336
        Me.SLD_TXT_Stored.Text = "STORED"
        Me.SLD_TXT_Stored.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_TXT_Visits
        '
        Me.SLD_TXT_Visits.BackColor = System.Drawing.Color.Black
        Me.SLD_TXT_Visits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_TXT_Visits.ForeColor = System.Drawing.Color.White
        Me.SLD_TXT_Visits.Location = New System.Drawing.Point(7, 160)
        Me.SLD_TXT_Visits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_TXT_Visits.Name = "SLD_TXT_Visits"
        Me.SLD_TXT_Visits.Size = New System.Drawing.Size(147, 20)
        Me.SLD_TXT_Visits.TabIndex = 2337
        Me.SLD_TXT_Visits.Text = "VISITS"
        Me.SLD_TXT_Visits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_TXT_Distance
        '
        Me.SLD_TXT_Distance.BackColor = System.Drawing.Color.Black
        Me.SLD_TXT_Distance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_TXT_Distance.ForeColor = System.Drawing.Color.White
        Me.SLD_TXT_Distance.Location = New System.Drawing.Point(7, 88)
        Me.SLD_TXT_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_TXT_Distance.Name = "SLD_TXT_Distance"
        Me.SLD_TXT_Distance.Size = New System.Drawing.Size(147, 20)
        Me.SLD_TXT_Distance.TabIndex = 2338
        Me.SLD_TXT_Distance.Text = "DISTANCE"
        Me.SLD_TXT_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_TXT_Sector
        '
        Me.SLD_TXT_Sector.BackColor = System.Drawing.Color.Black
        Me.SLD_TXT_Sector.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_TXT_Sector.ForeColor = System.Drawing.Color.White
        Me.SLD_TXT_Sector.Location = New System.Drawing.Point(7, 112)
        Me.SLD_TXT_Sector.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_TXT_Sector.Name = "SLD_TXT_Sector"
        Me.SLD_TXT_Sector.Size = New System.Drawing.Size(147, 20)
        Me.SLD_TXT_Sector.TabIndex = 2339
        Me.SLD_TXT_Sector.Text = "SECTOR"
        Me.SLD_TXT_Sector.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_TXT_Type
        '
        Me.SLD_TXT_Type.BackColor = System.Drawing.Color.Black
        Me.SLD_TXT_Type.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_TXT_Type.ForeColor = System.Drawing.Color.White
        Me.SLD_TXT_Type.Location = New System.Drawing.Point(7, 64)
        Me.SLD_TXT_Type.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_TXT_Type.Name = "SLD_TXT_Type"
        Me.SLD_TXT_Type.Size = New System.Drawing.Size(147, 20)
        Me.SLD_TXT_Type.TabIndex = 2340
        Me.SLD_TXT_Type.Text = "TYPE"
        Me.SLD_TXT_Type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_TXT_LVisit
        '
        Me.SLD_TXT_LVisit.BackColor = System.Drawing.Color.Black
        Me.SLD_TXT_LVisit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_TXT_LVisit.ForeColor = System.Drawing.Color.White
        Me.SLD_TXT_LVisit.Location = New System.Drawing.Point(7, 184)
        Me.SLD_TXT_LVisit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_TXT_LVisit.Name = "SLD_TXT_LVisit"
        Me.SLD_TXT_LVisit.Size = New System.Drawing.Size(147, 20)
        Me.SLD_TXT_LVisit.TabIndex = 2341
        Me.SLD_TXT_LVisit.Text = "LAST VISIT"
        Me.SLD_TXT_LVisit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_Stored
        '
        Me.SLD_Stored.AutoEllipsis = True
        Me.SLD_Stored.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SLD_Stored.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_Stored.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLD_Stored.Location = New System.Drawing.Point(162, 136)
        Me.SLD_Stored.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_Stored.Name = "SLD_Stored"
        Me.SLD_Stored.Size = New System.Drawing.Size(199, 20)
        Me.SLD_Stored.TabIndex = 2342
        Me.SLD_Stored.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_Visits
        '
        Me.SLD_Visits.AutoEllipsis = True
        Me.SLD_Visits.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SLD_Visits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_Visits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLD_Visits.Location = New System.Drawing.Point(162, 160)
        Me.SLD_Visits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_Visits.Name = "SLD_Visits"
        Me.SLD_Visits.Size = New System.Drawing.Size(199, 20)
        Me.SLD_Visits.TabIndex = 2343
        Me.SLD_Visits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_Distance
        '
        Me.SLD_Distance.AutoEllipsis = True
        Me.SLD_Distance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SLD_Distance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_Distance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLD_Distance.Location = New System.Drawing.Point(162, 88)
        Me.SLD_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_Distance.Name = "SLD_Distance"
        Me.SLD_Distance.Size = New System.Drawing.Size(401, 20)
        Me.SLD_Distance.TabIndex = 2344
        Me.SLD_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_Sector
        '
        Me.SLD_Sector.AutoEllipsis = True
        Me.SLD_Sector.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SLD_Sector.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_Sector.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLD_Sector.Location = New System.Drawing.Point(162, 112)
        Me.SLD_Sector.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_Sector.Name = "SLD_Sector"
        Me.SLD_Sector.Size = New System.Drawing.Size(401, 20)
        Me.SLD_Sector.TabIndex = 2345
        Me.SLD_Sector.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_Type
        '
        Me.SLD_Type.AutoEllipsis = True
        Me.SLD_Type.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SLD_Type.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_Type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLD_Type.Location = New System.Drawing.Point(162, 64)
        Me.SLD_Type.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_Type.Name = "SLD_Type"
        Me.SLD_Type.Size = New System.Drawing.Size(401, 20)
        Me.SLD_Type.TabIndex = 2346
        Me.SLD_Type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_LVisit
        '
        Me.SLD_LVisit.AutoEllipsis = True
        Me.SLD_LVisit.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SLD_LVisit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_LVisit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLD_LVisit.Location = New System.Drawing.Point(162, 184)
        Me.SLD_LVisit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_LVisit.Name = "SLD_LVisit"
        Me.SLD_LVisit.Size = New System.Drawing.Size(199, 20)
        Me.SLD_LVisit.TabIndex = 2347
        Me.SLD_LVisit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_BTN_SetBookmark
        '
        Me.SLD_BTN_SetBookmark.BackColor = System.Drawing.Color.Black
        Me.SLD_BTN_SetBookmark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SLD_BTN_SetBookmark.Cursor = System.Windows.Forms.Cursors.Default
        Me.SLD_BTN_SetBookmark.Image = CType(resources.GetObject("MDD_BTN_SetBookmark.Image"), System.Drawing.Image)
        Me.SLD_BTN_SetBookmark.Location = New System.Drawing.Point(533, 284)
        Me.SLD_BTN_SetBookmark.Name = "SLD_BTN_SetBookmark"
        Me.SLD_BTN_SetBookmark.Size = New System.Drawing.Size(30, 24)
        Me.SLD_BTN_SetBookmark.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SLD_BTN_SetBookmark.TabIndex = 2348
        Me.SLD_BTN_SetBookmark.TabStop = False
        '
        'SLD_BTN_SetDestination
        '
        Me.SLD_BTN_SetDestination.BackColor = System.Drawing.Color.Black
        Me.SLD_BTN_SetDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SLD_BTN_SetDestination.Cursor = System.Windows.Forms.Cursors.Default
        Me.SLD_BTN_SetDestination.Image = CType(resources.GetObject("MDD_BTN_SetDestination.Image"), System.Drawing.Image)
        Me.SLD_BTN_SetDestination.Location = New System.Drawing.Point(497, 284)
        Me.SLD_BTN_SetDestination.Name = "SLD_BTN_SetDestination"
        Me.SLD_BTN_SetDestination.Size = New System.Drawing.Size(30, 24)
        Me.SLD_BTN_SetDestination.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SLD_BTN_SetDestination.TabIndex = 2349
        Me.SLD_BTN_SetDestination.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Location = New System.Drawing.Point(366, 137)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(197, 139)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 2350
        Me.PictureBox1.TabStop = False
        '
        'SLD_BTN_Highlight
        '
        Me.SLD_BTN_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLD_BTN_Highlight.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_BTN_Highlight.ForeColor = System.Drawing.Color.White
        Me.SLD_BTN_Highlight.Location = New System.Drawing.Point(495, 282)
        Me.SLD_BTN_Highlight.Name = "SLD_BTN_Highlight"
        Me.SLD_BTN_Highlight.Size = New System.Drawing.Size(34, 28)
        Me.SLD_BTN_Highlight.TabIndex = 2351
        Me.SLD_BTN_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_FilterStarSystems
        '
        Me.FRM_FilterStarSystems.BackColor = System.Drawing.Color.Black
        Me.FRM_FilterStarSystems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_HasRegistered)
        Me.FRM_FilterStarSystems.Controls.Add(Me.CBX_SSF_HasRegistered)
        Me.FRM_FilterStarSystems.Controls.Add(Me.BTN_SS_ClearFilter)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_HasUnregistered)
        Me.FRM_FilterStarSystems.Controls.Add(Me.CBX_SSF_HasUnregistered)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_JumpRangeOnly)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_ScoopableOnly)
        Me.FRM_FilterStarSystems.Controls.Add(Me.CBX_SSF_ScoopableOnly)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_PopulatedOnly)
        Me.FRM_FilterStarSystems.Controls.Add(Me.CBX_SSF_PopulatedOnly)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_HasNotes)
        Me.FRM_FilterStarSystems.Controls.Add(Me.CBX_SSF_HasNotes)
        Me.FRM_FilterStarSystems.Controls.Add(Me.PIC_SSF_Standby)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_JumpRange)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_JumpRange)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_TradeRange)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_TradeRange)
        Me.FRM_FilterStarSystems.Controls.Add(Me.LB_FilterSystem)
        Me.FRM_FilterStarSystems.Controls.Add(Me.BTN_SSF_JumpDec_WD3)
        Me.FRM_FilterStarSystems.Controls.Add(Me.BTN_SSF_JumpInc_WD3)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_JumpRangeOnly)
        Me.FRM_FilterStarSystems.Controls.Add(Me.CBX_SSF_JumpRangeOnly)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_HasExplored)
        Me.FRM_FilterStarSystems.Controls.Add(Me.CBX_SSF_HasExplored)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Clear_SSF_StarNote_WD0)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label66)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label42)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Value_SSF_StarNote)
        Me.FRM_FilterStarSystems.Controls.Add(Me.TXT_SSF_StarNote)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label46)
        Me.FRM_FilterStarSystems.Controls.Add(Me.Label47)
    End Sub

End Class
