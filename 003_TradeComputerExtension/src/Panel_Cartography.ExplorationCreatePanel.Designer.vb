Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Cartography))
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint_LY3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint_LY2)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_StartSystem_LY)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint_LY1)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_CreateExploration)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TB_ExploreData)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_MoveWaypointToFlightPlan_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_MoveEndSystemToFlightPlan_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_MoveStartSystemToFlightPlan_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Label75)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Remove_EndSystem)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Remove_StartSystem)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_DB_Z)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_DB_Y)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_DB_X)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TXT_DB_Coordinates)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_DB_StarSystemName)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TXT_DB_StarSystemName)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Label217)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TXT_StarSystemDB)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_EndSystem)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TXT_EndSystem)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_StartSystem)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TXT_StartSystem)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Label204)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TXT_AddWaypoints)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Label184)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TXT_ExplorationData)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BLine_FlightPlan)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_EndSystem)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Remove_WP9)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Down_WP9_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint9)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Up_WP9_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Remove_WP8)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Down_WP8_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint8)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Up_WP8_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Remove_WP7)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Down_WP7_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint7)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Up_WP7_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Remove_WP6)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Down_WP6_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint6)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Up_WP6_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Remove_WP5)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Down_WP5_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint5)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Up_WP5_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Remove_WP4)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Down_WP4_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint4)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Up_WP4_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Remove_WP3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Down_WP3_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Up_WP3_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Remove_WP2)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Down_WP2_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint2)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Up_WP2_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Remove_WP1)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Down_WP1_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_Waypoint1)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_Up_WP1_WD3)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_FP_StartSystem)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TLine_FlightPlan)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TXT_FlightPlan)
        Me.Panel_ExplorationCreate.Controls.Add(Me.BTN_AddSystemToDatabase)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_SystemWaypoint)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TXT_SystemWaypoint)
        Me.Panel_ExplorationCreate.Controls.Add(Me.Value_ExplorationName)
        Me.Panel_ExplorationCreate.Controls.Add(Me.TXT_ExplorationName)
        Me.Panel_ExplorationCreate.ForeColor = System.Drawing.Color.White
        Me.Panel_ExplorationCreate.Location = New System.Drawing.Point(398, 265)
        Me.Panel_ExplorationCreate.Name = "Panel_ExplorationCreate"
        Me.Panel_ExplorationCreate.Size = New System.Drawing.Size(1232, 618)
        Me.Panel_ExplorationCreate.TabIndex = 2171
        Me.Panel_ExplorationCreate.Visible = False
        '
        'BTN_UpdateExploration
        '
        Me.BTN_UpdateExploration.AutoEllipsis = True
        Me.BTN_UpdateExploration.BackColor = System.Drawing.Color.Black
        Me.BTN_UpdateExploration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_UpdateExploration.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_UpdateExploration.ForeColor = System.Drawing.Color.Gray
        Me.BTN_UpdateExploration.Location = New System.Drawing.Point(767, 485)
        Me.BTN_UpdateExploration.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_UpdateExploration.Name = "BTN_UpdateExploration"
        Me.BTN_UpdateExploration.Size = New System.Drawing.Size(318, 29)
        Me.BTN_UpdateExploration.TabIndex = 2398
        Me.BTN_UpdateExploration.Text = "UPDATE EXPLORATION"
        Me.BTN_UpdateExploration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Wait_For_EDSM
        '
        Me.Wait_For_EDSM.BackColor = System.Drawing.Color.Black
        Me.Wait_For_EDSM.Image = CType(resources.GetObject("Wait_For_EDSM.Image"), System.Drawing.Image)
        Me.Wait_For_EDSM.Location = New System.Drawing.Point(561, 18)
        Me.Wait_For_EDSM.Name = "Wait_For_EDSM"
        Me.Wait_For_EDSM.Size = New System.Drawing.Size(29, 29)
        Me.Wait_For_EDSM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Wait_For_EDSM.TabIndex = 1778
        Me.Wait_For_EDSM.TabStop = False
        '
        'TXT_Info
        '
        Me.TXT_Info.BackColor = System.Drawing.Color.Black
        Me.TXT_Info.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Info.Image = My.Resources.Resources.Unknown
        Me.TXT_Info.Location = New System.Drawing.Point(561, 300)
        Me.TXT_Info.Name = "TXT_Info"
        Me.TXT_Info.Size = New System.Drawing.Size(29, 29)
        Me.TXT_Info.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TXT_Info.TabIndex = 2396
        Me.TXT_Info.TabStop = False
        '
        'BTN_GetRoute_WD3
        '
        Me.BTN_GetRoute_WD3.AutoEllipsis = True
        Me.BTN_GetRoute_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_GetRoute_WD3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_GetRoute_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_GetRoute_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_GetRoute_WD3.Location = New System.Drawing.Point(561, 340)
        Me.BTN_GetRoute_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_GetRoute_WD3.Name = "BTN_GetRoute_WD3"
        Me.BTN_GetRoute_WD3.Size = New System.Drawing.Size(29, 29)
        Me.BTN_GetRoute_WD3.TabIndex = 2395
        Me.BTN_GetRoute_WD3.Text = "w"
        Me.BTN_GetRoute_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.AutoEllipsis = True
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(50, 330)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(540, 1)
        Me.Label45.TabIndex = 2394
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_NHRF
        '
        Me.TXT_NHRF.AutoEllipsis = True
        Me.TXT_NHRF.BackColor = System.Drawing.Color.Black
        Me.TXT_NHRF.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_NHRF.ForeColor = System.Drawing.Color.White
        Me.TXT_NHRF.Location = New System.Drawing.Point(50, 298)
        Me.TXT_NHRF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_NHRF.Name = "TXT_NHRF"
        Me.TXT_NHRF.Size = New System.Drawing.Size(540, 34)
        Me.TXT_NHRF.TabIndex = 2393
        Me.TXT_NHRF.Text = "NEUTRON HIGWAY ROUTE FINDER"
        Me.TXT_NHRF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_RouteEff
        '
        Me.Value_RouteEff.AutoEllipsis = True
        Me.Value_RouteEff.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_RouteEff.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_RouteEff.ForeColor = System.Drawing.Color.White
        Me.Value_RouteEff.Location = New System.Drawing.Point(272, 340)
        Me.Value_RouteEff.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_RouteEff.Name = "Value_RouteEff"
        Me.Value_RouteEff.Size = New System.Drawing.Size(281, 29)
        Me.Value_RouteEff.TabIndex = 2392
        Me.Value_RouteEff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_RouteEff
        '
        Me.TXT_RouteEff.AutoEllipsis = True
        Me.TXT_RouteEff.BackColor = System.Drawing.Color.Black
        Me.TXT_RouteEff.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_RouteEff.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_RouteEff.Location = New System.Drawing.Point(52, 340)
        Me.TXT_RouteEff.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_RouteEff.Name = "TXT_RouteEff"
        Me.TXT_RouteEff.Size = New System.Drawing.Size(212, 29)
        Me.TXT_RouteEff.TabIndex = 2391
        Me.TXT_RouteEff.Text = "ROUTE EFFICIENCY"
        Me.TXT_RouteEff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_Export
        '
        Me.BTN_Export.BackColor = System.Drawing.Color.Black
        Me.BTN_Export.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Export.Image = My.Resources.Resources.Export
        Me.BTN_Export.Location = New System.Drawing.Point(1178, 20)
        Me.BTN_Export.Name = "BTN_Export"
        Me.BTN_Export.Size = New System.Drawing.Size(29, 29)
        Me.BTN_Export.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Export.TabIndex = 2389
        Me.BTN_Export.TabStop = False
        '
        'BTN_Import
        '
        Me.BTN_Import.BackColor = System.Drawing.Color.Black
        Me.BTN_Import.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Import.Image = My.Resources.Resources.Import
        Me.BTN_Import.Location = New System.Drawing.Point(1143, 20)
        Me.BTN_Import.Name = "BTN_Import"
        Me.BTN_Import.Size = New System.Drawing.Size(29, 29)
        Me.BTN_Import.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Import.TabIndex = 2388
        Me.BTN_Import.TabStop = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(646, 464)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(561, 10)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 2387
        Me.ProgressBar1.Visible = False
        '
        'LB_Routes
        '
        Me.LB_Routes.BackColor = System.Drawing.Color.Black
        Me.LB_Routes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Routes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LB_Routes.FormattingEnabled = True
        Me.LB_Routes.ItemHeight = 21
        Me.LB_Routes.Location = New System.Drawing.Point(272, 95)
        Me.LB_Routes.Name = "LB_Routes"
        Me.LB_Routes.Size = New System.Drawing.Size(281, 65)
        Me.LB_Routes.TabIndex = 2386
        '
        'BTN_SelectRoute_WD3
        '
        Me.BTN_SelectRoute_WD3.AutoEllipsis = True
        Me.BTN_SelectRoute_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_SelectRoute_WD3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SelectRoute_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_SelectRoute_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_SelectRoute_WD3.Location = New System.Drawing.Point(561, 63)
        Me.BTN_SelectRoute_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_SelectRoute_WD3.Name = "BTN_SelectRoute_WD3"
        Me.BTN_SelectRoute_WD3.Size = New System.Drawing.Size(29, 29)
        Me.BTN_SelectRoute_WD3.TabIndex = 2385
        Me.BTN_SelectRoute_WD3.Text = "s"
        Me.BTN_SelectRoute_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SB_Waypoints
        '
        Me.SB_Waypoints.LargeChange = 1
        Me.SB_Waypoints.Location = New System.Drawing.Point(1190, 62)
        Me.SB_Waypoints.Name = "SB_Waypoints"
        Me.SB_Waypoints.Size = New System.Drawing.Size(17, 389)
        Me.SB_Waypoints.TabIndex = 2384
        '
        'WP_ID9
        '
        Me.WP_ID9.AutoEllipsis = True
        Me.WP_ID9.BackColor = System.Drawing.Color.Black
        Me.WP_ID9.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WP_ID9.ForeColor = System.Drawing.Color.Black
        Me.WP_ID9.Location = New System.Drawing.Point(646, 384)
        Me.WP_ID9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WP_ID9.Name = "WP_ID9"
        Me.WP_ID9.Size = New System.Drawing.Size(29, 29)
        Me.WP_ID9.TabIndex = 2383
        Me.WP_ID9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WP_ID8
        '
        Me.WP_ID8.AutoEllipsis = True
        Me.WP_ID8.BackColor = System.Drawing.Color.Black
        Me.WP_ID8.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WP_ID8.ForeColor = System.Drawing.Color.Black
        Me.WP_ID8.Location = New System.Drawing.Point(646, 349)
        Me.WP_ID8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WP_ID8.Name = "WP_ID8"
        Me.WP_ID8.Size = New System.Drawing.Size(29, 29)
        Me.WP_ID8.TabIndex = 2382
        Me.WP_ID8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WP_ID7
        '
        Me.WP_ID7.AutoEllipsis = True
        Me.WP_ID7.BackColor = System.Drawing.Color.Black
        Me.WP_ID7.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WP_ID7.ForeColor = System.Drawing.Color.Black
        Me.WP_ID7.Location = New System.Drawing.Point(646, 314)
        Me.WP_ID7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WP_ID7.Name = "WP_ID7"
        Me.WP_ID7.Size = New System.Drawing.Size(29, 29)
        Me.WP_ID7.TabIndex = 2381
        Me.WP_ID7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WP_ID6
        '
        Me.WP_ID6.AutoEllipsis = True
        Me.WP_ID6.BackColor = System.Drawing.Color.Black
        Me.WP_ID6.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WP_ID6.ForeColor = System.Drawing.Color.Black
        Me.WP_ID6.Location = New System.Drawing.Point(646, 279)
        Me.WP_ID6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WP_ID6.Name = "WP_ID6"
        Me.WP_ID6.Size = New System.Drawing.Size(29, 29)
        Me.WP_ID6.TabIndex = 2380
        Me.WP_ID6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WP_ID5
        '
        Me.WP_ID5.AutoEllipsis = True
        Me.WP_ID5.BackColor = System.Drawing.Color.Black
        Me.WP_ID5.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WP_ID5.ForeColor = System.Drawing.Color.Black
        Me.WP_ID5.Location = New System.Drawing.Point(646, 244)
        Me.WP_ID5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WP_ID5.Name = "WP_ID5"
        Me.WP_ID5.Size = New System.Drawing.Size(29, 29)
        Me.WP_ID5.TabIndex = 2379
        Me.WP_ID5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WP_ID4
        '
        Me.WP_ID4.AutoEllipsis = True
        Me.WP_ID4.BackColor = System.Drawing.Color.Black
        Me.WP_ID4.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WP_ID4.ForeColor = System.Drawing.Color.Black
        Me.WP_ID4.Location = New System.Drawing.Point(646, 209)
        Me.WP_ID4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WP_ID4.Name = "WP_ID4"
        Me.WP_ID4.Size = New System.Drawing.Size(29, 29)
        Me.WP_ID4.TabIndex = 2378
        Me.WP_ID4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WP_ID3
        '
        Me.WP_ID3.AutoEllipsis = True
        Me.WP_ID3.BackColor = System.Drawing.Color.Black
        Me.WP_ID3.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WP_ID3.ForeColor = System.Drawing.Color.Black
        Me.WP_ID3.Location = New System.Drawing.Point(646, 174)
        Me.WP_ID3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WP_ID3.Name = "WP_ID3"
        Me.WP_ID3.Size = New System.Drawing.Size(29, 29)
        Me.WP_ID3.TabIndex = 2377
        Me.WP_ID3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WP_ID2
        '
        Me.WP_ID2.AutoEllipsis = True
        Me.WP_ID2.BackColor = System.Drawing.Color.Black
        Me.WP_ID2.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WP_ID2.ForeColor = System.Drawing.Color.Black
        Me.WP_ID2.Location = New System.Drawing.Point(646, 139)
        Me.WP_ID2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WP_ID2.Name = "WP_ID2"
        Me.WP_ID2.Size = New System.Drawing.Size(29, 29)
        Me.WP_ID2.TabIndex = 2376
        Me.WP_ID2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WP_ID1
        '
        Me.WP_ID1.AutoEllipsis = True
        Me.WP_ID1.BackColor = System.Drawing.Color.Black
        Me.WP_ID1.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WP_ID1.ForeColor = System.Drawing.Color.Black
        Me.WP_ID1.Location = New System.Drawing.Point(646, 104)
        Me.WP_ID1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WP_ID1.Name = "WP_ID1"
        Me.WP_ID1.Size = New System.Drawing.Size(29, 29)
        Me.WP_ID1.TabIndex = 2375
        Me.WP_ID1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FP_EndSystem_LY
        '
        Me.Value_FP_EndSystem_LY.AutoEllipsis = True
        Me.Value_FP_EndSystem_LY.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_EndSystem_LY.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_EndSystem_LY.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FP_EndSystem_LY.Location = New System.Drawing.Point(1059, 422)
        Me.Value_FP_EndSystem_LY.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_EndSystem_LY.Name = "Value_FP_EndSystem_LY"
        Me.Value_FP_EndSystem_LY.Size = New System.Drawing.Size(92, 29)
        Me.Value_FP_EndSystem_LY.TabIndex = 2374
        Me.Value_FP_EndSystem_LY.Text = "00.000 LY"
        Me.Value_FP_EndSystem_LY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FP_Waypoint_LY9
        '
        Me.Value_FP_Waypoint_LY9.AutoEllipsis = True
        Me.Value_FP_Waypoint_LY9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_Waypoint_LY9.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint_LY9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FP_Waypoint_LY9.Location = New System.Drawing.Point(1058, 384)
        Me.Value_FP_Waypoint_LY9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint_LY9.Name = "Value_FP_Waypoint_LY9"
        Me.Value_FP_Waypoint_LY9.Size = New System.Drawing.Size(92, 29)
        Me.Value_FP_Waypoint_LY9.TabIndex = 2373
        Me.Value_FP_Waypoint_LY9.Text = "00.000 LY"
        Me.Value_FP_Waypoint_LY9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FP_Waypoint_LY8
        '
        Me.Value_FP_Waypoint_LY8.AutoEllipsis = True
        Me.Value_FP_Waypoint_LY8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_Waypoint_LY8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint_LY8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FP_Waypoint_LY8.Location = New System.Drawing.Point(1058, 349)
        Me.Value_FP_Waypoint_LY8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint_LY8.Name = "Value_FP_Waypoint_LY8"
        Me.Value_FP_Waypoint_LY8.Size = New System.Drawing.Size(92, 29)
        Me.Value_FP_Waypoint_LY8.TabIndex = 2372
        Me.Value_FP_Waypoint_LY8.Text = "00.000 LY"
        Me.Value_FP_Waypoint_LY8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FP_Waypoint_LY7
        '
        Me.Value_FP_Waypoint_LY7.AutoEllipsis = True
        Me.Value_FP_Waypoint_LY7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_Waypoint_LY7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint_LY7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FP_Waypoint_LY7.Location = New System.Drawing.Point(1058, 314)
        Me.Value_FP_Waypoint_LY7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint_LY7.Name = "Value_FP_Waypoint_LY7"
        Me.Value_FP_Waypoint_LY7.Size = New System.Drawing.Size(92, 29)
        Me.Value_FP_Waypoint_LY7.TabIndex = 2371
        Me.Value_FP_Waypoint_LY7.Text = "00.000 LY"
        Me.Value_FP_Waypoint_LY7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FP_Waypoint_LY6
        '
        Me.Value_FP_Waypoint_LY6.AutoEllipsis = True
        Me.Value_FP_Waypoint_LY6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_Waypoint_LY6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint_LY6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FP_Waypoint_LY6.Location = New System.Drawing.Point(1058, 279)
        Me.Value_FP_Waypoint_LY6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint_LY6.Name = "Value_FP_Waypoint_LY6"
        Me.Value_FP_Waypoint_LY6.Size = New System.Drawing.Size(92, 29)
        Me.Value_FP_Waypoint_LY6.TabIndex = 2370
        Me.Value_FP_Waypoint_LY6.Text = "00.000 LY"
        Me.Value_FP_Waypoint_LY6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FP_Waypoint_LY5
        '
        Me.Value_FP_Waypoint_LY5.AutoEllipsis = True
        Me.Value_FP_Waypoint_LY5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_Waypoint_LY5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint_LY5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FP_Waypoint_LY5.Location = New System.Drawing.Point(1058, 244)
        Me.Value_FP_Waypoint_LY5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint_LY5.Name = "Value_FP_Waypoint_LY5"
        Me.Value_FP_Waypoint_LY5.Size = New System.Drawing.Size(92, 29)
        Me.Value_FP_Waypoint_LY5.TabIndex = 2369
        Me.Value_FP_Waypoint_LY5.Text = "00.000 LY"
        Me.Value_FP_Waypoint_LY5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FP_Waypoint_LY4
        '
        Me.Value_FP_Waypoint_LY4.AutoEllipsis = True
        Me.Value_FP_Waypoint_LY4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_Waypoint_LY4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint_LY4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FP_Waypoint_LY4.Location = New System.Drawing.Point(1058, 209)
        Me.Value_FP_Waypoint_LY4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint_LY4.Name = "Value_FP_Waypoint_LY4"
        Me.Value_FP_Waypoint_LY4.Size = New System.Drawing.Size(92, 29)
        Me.Value_FP_Waypoint_LY4.TabIndex = 2368
        Me.Value_FP_Waypoint_LY4.Text = "00.000 LY"
        Me.Value_FP_Waypoint_LY4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FP_Waypoint_LY3
        '
        Me.Value_FP_Waypoint_LY3.AutoEllipsis = True
        Me.Value_FP_Waypoint_LY3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_Waypoint_LY3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint_LY3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FP_Waypoint_LY3.Location = New System.Drawing.Point(1058, 174)
        Me.Value_FP_Waypoint_LY3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint_LY3.Name = "Value_FP_Waypoint_LY3"
        Me.Value_FP_Waypoint_LY3.Size = New System.Drawing.Size(92, 29)
        Me.Value_FP_Waypoint_LY3.TabIndex = 2367
        Me.Value_FP_Waypoint_LY3.Text = "00.000 LY"
        Me.Value_FP_Waypoint_LY3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FP_Waypoint_LY2
        '
        Me.Value_FP_Waypoint_LY2.AutoEllipsis = True
        Me.Value_FP_Waypoint_LY2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_Waypoint_LY2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint_LY2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FP_Waypoint_LY2.Location = New System.Drawing.Point(1058, 139)
        Me.Value_FP_Waypoint_LY2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint_LY2.Name = "Value_FP_Waypoint_LY2"
        Me.Value_FP_Waypoint_LY2.Size = New System.Drawing.Size(92, 29)
        Me.Value_FP_Waypoint_LY2.TabIndex = 2366
        Me.Value_FP_Waypoint_LY2.Text = "00.000 LY"
        Me.Value_FP_Waypoint_LY2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FP_StartSystem_LY
        '
        Me.Value_FP_StartSystem_LY.AutoEllipsis = True
        Me.Value_FP_StartSystem_LY.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_StartSystem_LY.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_StartSystem_LY.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FP_StartSystem_LY.Location = New System.Drawing.Point(1059, 62)
        Me.Value_FP_StartSystem_LY.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_StartSystem_LY.Name = "Value_FP_StartSystem_LY"
        Me.Value_FP_StartSystem_LY.Size = New System.Drawing.Size(92, 29)
        Me.Value_FP_StartSystem_LY.TabIndex = 2365
        Me.Value_FP_StartSystem_LY.Text = "00.000 LY"
        Me.Value_FP_StartSystem_LY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_FP_Waypoint_LY1
        '
        Me.Value_FP_Waypoint_LY1.AutoEllipsis = True
        Me.Value_FP_Waypoint_LY1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_Waypoint_LY1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint_LY1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FP_Waypoint_LY1.Location = New System.Drawing.Point(1058, 104)
        Me.Value_FP_Waypoint_LY1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint_LY1.Name = "Value_FP_Waypoint_LY1"
        Me.Value_FP_Waypoint_LY1.Size = New System.Drawing.Size(92, 29)
        Me.Value_FP_Waypoint_LY1.TabIndex = 2364
        Me.Value_FP_Waypoint_LY1.Text = "00.000 LY"
        Me.Value_FP_Waypoint_LY1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_CreateExploration
        '
        Me.BTN_CreateExploration.AutoEllipsis = True
        Me.BTN_CreateExploration.BackColor = System.Drawing.Color.Black
        Me.BTN_CreateExploration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_CreateExploration.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CreateExploration.ForeColor = System.Drawing.Color.Gray
        Me.BTN_CreateExploration.Location = New System.Drawing.Point(767, 529)
        Me.BTN_CreateExploration.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_CreateExploration.Name = "BTN_CreateExploration"
        Me.BTN_CreateExploration.Size = New System.Drawing.Size(318, 29)
        Me.BTN_CreateExploration.TabIndex = 2363
        Me.BTN_CreateExploration.Text = "CREATE EXPLORATION"
        Me.BTN_CreateExploration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_ExploreData
        '
        Me.TB_ExploreData.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TB_ExploreData.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_ExploreData.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_ExploreData.ForeColor = System.Drawing.Color.White
        Me.TB_ExploreData.Location = New System.Drawing.Point(52, 21)
        Me.TB_ExploreData.Multiline = True
        Me.TB_ExploreData.Name = "TB_ExploreData"
        Me.TB_ExploreData.Size = New System.Drawing.Size(100, 25)
        Me.TB_ExploreData.TabIndex = 2362
        '
        'BTN_MoveWaypointToFlightPlan_WD3
        '
        Me.BTN_MoveWaypointToFlightPlan_WD3.AutoEllipsis = True
        Me.BTN_MoveWaypointToFlightPlan_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_MoveWaypointToFlightPlan_WD3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_MoveWaypointToFlightPlan_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_MoveWaypointToFlightPlan_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_MoveWaypointToFlightPlan_WD3.Location = New System.Drawing.Point(561, 245)
        Me.BTN_MoveWaypointToFlightPlan_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_MoveWaypointToFlightPlan_WD3.Name = "BTN_MoveWaypointToFlightPlan_WD3"
        Me.BTN_MoveWaypointToFlightPlan_WD3.Size = New System.Drawing.Size(29, 29)
        Me.BTN_MoveWaypointToFlightPlan_WD3.TabIndex = 2361
        Me.BTN_MoveWaypointToFlightPlan_WD3.Text = "w"
        Me.BTN_MoveWaypointToFlightPlan_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_MoveEndSystemToFlightPlan_WD3
        '
        Me.BTN_MoveEndSystemToFlightPlan_WD3.AutoEllipsis = True
        Me.BTN_MoveEndSystemToFlightPlan_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_MoveEndSystemToFlightPlan_WD3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_MoveEndSystemToFlightPlan_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_MoveEndSystemToFlightPlan_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_MoveEndSystemToFlightPlan_WD3.Location = New System.Drawing.Point(561, 150)
        Me.BTN_MoveEndSystemToFlightPlan_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_MoveEndSystemToFlightPlan_WD3.Name = "BTN_MoveEndSystemToFlightPlan_WD3"
        Me.BTN_MoveEndSystemToFlightPlan_WD3.Size = New System.Drawing.Size(29, 29)
        Me.BTN_MoveEndSystemToFlightPlan_WD3.TabIndex = 2360
        Me.BTN_MoveEndSystemToFlightPlan_WD3.Text = "w"
        Me.BTN_MoveEndSystemToFlightPlan_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_MoveStartSystemToFlightPlan_WD3
        '
        Me.BTN_MoveStartSystemToFlightPlan_WD3.AutoEllipsis = True
        Me.BTN_MoveStartSystemToFlightPlan_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_MoveStartSystemToFlightPlan_WD3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_MoveStartSystemToFlightPlan_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_MoveStartSystemToFlightPlan_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_MoveStartSystemToFlightPlan_WD3.Location = New System.Drawing.Point(561, 106)
        Me.BTN_MoveStartSystemToFlightPlan_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_MoveStartSystemToFlightPlan_WD3.Name = "BTN_MoveStartSystemToFlightPlan_WD3"
        Me.BTN_MoveStartSystemToFlightPlan_WD3.Size = New System.Drawing.Size(29, 29)
        Me.BTN_MoveStartSystemToFlightPlan_WD3.TabIndex = 2359
        Me.BTN_MoveStartSystemToFlightPlan_WD3.Text = "w"
        Me.BTN_MoveStartSystemToFlightPlan_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.AutoEllipsis = True
        Me.Label75.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label75.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(51, 567)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(540, 2)
        Me.Label75.TabIndex = 2358
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Remove_EndSystem
        '
        Me.BTN_Remove_EndSystem.BackColor = System.Drawing.Color.Black
        Me.BTN_Remove_EndSystem.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Remove_EndSystem.Image = CType(resources.GetObject("BTN_Remove_EndSystem.Image"), System.Drawing.Image)
        Me.BTN_Remove_EndSystem.Location = New System.Drawing.Point(1157, 422)
        Me.BTN_Remove_EndSystem.Name = "BTN_Remove_EndSystem"
        Me.BTN_Remove_EndSystem.Size = New System.Drawing.Size(29, 29)
        Me.BTN_Remove_EndSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Remove_EndSystem.TabIndex = 2357
        Me.BTN_Remove_EndSystem.TabStop = False
        '
        'BTN_Remove_StartSystem
        '
        Me.BTN_Remove_StartSystem.BackColor = System.Drawing.Color.Black
        Me.BTN_Remove_StartSystem.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Remove_StartSystem.Image = CType(resources.GetObject("BTN_Remove_StartSystem.Image"), System.Drawing.Image)
        Me.BTN_Remove_StartSystem.Location = New System.Drawing.Point(1157, 62)
        Me.BTN_Remove_StartSystem.Name = "BTN_Remove_StartSystem"
        Me.BTN_Remove_StartSystem.Size = New System.Drawing.Size(29, 29)
        Me.BTN_Remove_StartSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Remove_StartSystem.TabIndex = 2356
        Me.BTN_Remove_StartSystem.TabStop = False
        '
        'Value_DB_Z
        '
        Me.Value_DB_Z.AutoEllipsis = True
        Me.Value_DB_Z.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DB_Z.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DB_Z.ForeColor = System.Drawing.Color.White
        Me.Value_DB_Z.Location = New System.Drawing.Point(488, 482)
        Me.Value_DB_Z.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_DB_Z.Name = "Value_DB_Z"
        Me.Value_DB_Z.Size = New System.Drawing.Size(102, 29)
        Me.Value_DB_Z.TabIndex = 2346
        Me.Value_DB_Z.Text = "Z"
        Me.Value_DB_Z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DB_Y
        '
        Me.Value_DB_Y.AutoEllipsis = True
        Me.Value_DB_Y.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DB_Y.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DB_Y.ForeColor = System.Drawing.Color.White
        Me.Value_DB_Y.Location = New System.Drawing.Point(380, 482)
        Me.Value_DB_Y.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_DB_Y.Name = "Value_DB_Y"
        Me.Value_DB_Y.Size = New System.Drawing.Size(102, 29)
        Me.Value_DB_Y.TabIndex = 2344
        Me.Value_DB_Y.Text = "Y"
        Me.Value_DB_Y.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DB_X
        '
        Me.Value_DB_X.AutoEllipsis = True
        Me.Value_DB_X.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DB_X.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DB_X.ForeColor = System.Drawing.Color.White
        Me.Value_DB_X.Location = New System.Drawing.Point(272, 482)
        Me.Value_DB_X.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_DB_X.Name = "Value_DB_X"
        Me.Value_DB_X.Size = New System.Drawing.Size(102, 29)
        Me.Value_DB_X.TabIndex = 2342
        Me.Value_DB_X.Text = "X"
        Me.Value_DB_X.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_DB_Coordinates
        '
        Me.TXT_DB_Coordinates.AutoEllipsis = True
        Me.TXT_DB_Coordinates.BackColor = System.Drawing.Color.Black
        Me.TXT_DB_Coordinates.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DB_Coordinates.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_DB_Coordinates.Location = New System.Drawing.Point(24, 482)
        Me.TXT_DB_Coordinates.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_DB_Coordinates.Name = "TXT_DB_Coordinates"
        Me.TXT_DB_Coordinates.Size = New System.Drawing.Size(240, 29)
        Me.TXT_DB_Coordinates.TabIndex = 2341
        Me.TXT_DB_Coordinates.Text = "COORDINATES"
        Me.TXT_DB_Coordinates.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_DB_StarSystemName
        '
        Me.Value_DB_StarSystemName.AutoEllipsis = True
        Me.Value_DB_StarSystemName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DB_StarSystemName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DB_StarSystemName.ForeColor = System.Drawing.Color.White
        Me.Value_DB_StarSystemName.Location = New System.Drawing.Point(272, 438)
        Me.Value_DB_StarSystemName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_DB_StarSystemName.Name = "Value_DB_StarSystemName"
        Me.Value_DB_StarSystemName.Size = New System.Drawing.Size(318, 29)
        Me.Value_DB_StarSystemName.TabIndex = 2340
        Me.Value_DB_StarSystemName.Text = "STAR SYSTEM NAME"
        Me.Value_DB_StarSystemName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_DB_StarSystemName
        '
        Me.TXT_DB_StarSystemName.AutoEllipsis = True
        Me.TXT_DB_StarSystemName.BackColor = System.Drawing.Color.Black
        Me.TXT_DB_StarSystemName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DB_StarSystemName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_DB_StarSystemName.Location = New System.Drawing.Point(24, 438)
        Me.TXT_DB_StarSystemName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_DB_StarSystemName.Name = "TXT_DB_StarSystemName"
        Me.TXT_DB_StarSystemName.Size = New System.Drawing.Size(240, 29)
        Me.TXT_DB_StarSystemName.TabIndex = 2339
        Me.TXT_DB_StarSystemName.Text = "STAR SYSTEM NAME"
        Me.TXT_DB_StarSystemName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label217
        '
        Me.Label217.AutoEllipsis = True
        Me.Label217.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label217.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label217.ForeColor = System.Drawing.Color.Black
        Me.Label217.Location = New System.Drawing.Point(50, 428)
        Me.Label217.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(540, 1)
        Me.Label217.TabIndex = 2338
        Me.Label217.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_StarSystemDB
        '
        Me.TXT_StarSystemDB.AutoEllipsis = True
        Me.TXT_StarSystemDB.BackColor = System.Drawing.Color.Black
        Me.TXT_StarSystemDB.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarSystemDB.ForeColor = System.Drawing.Color.White
        Me.TXT_StarSystemDB.Location = New System.Drawing.Point(50, 396)
        Me.TXT_StarSystemDB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarSystemDB.Name = "TXT_StarSystemDB"
        Me.TXT_StarSystemDB.Size = New System.Drawing.Size(540, 34)
        Me.TXT_StarSystemDB.TabIndex = 2337
        Me.TXT_StarSystemDB.Text = "STAR SYSTEM DATABASE"
        Me.TXT_StarSystemDB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_EndSystem
        '
        Me.Value_EndSystem.AutoEllipsis = True
        Me.Value_EndSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_EndSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EndSystem.ForeColor = System.Drawing.Color.White
        Me.Value_EndSystem.Location = New System.Drawing.Point(272, 150)
        Me.Value_EndSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_EndSystem.Name = "Value_EndSystem"
        Me.Value_EndSystem.Size = New System.Drawing.Size(281, 29)
        Me.Value_EndSystem.TabIndex = 2326
        Me.Value_EndSystem.Text = "STAR SYSTEM NAME"
        Me.Value_EndSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_EndSystem
        '
        Me.TXT_EndSystem.AutoEllipsis = True
        Me.TXT_EndSystem.BackColor = System.Drawing.Color.Black
        Me.TXT_EndSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_EndSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_EndSystem.Location = New System.Drawing.Point(24, 153)
        Me.TXT_EndSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_EndSystem.Name = "TXT_EndSystem"
        Me.TXT_EndSystem.Size = New System.Drawing.Size(240, 29)
        Me.TXT_EndSystem.TabIndex = 2325
        Me.TXT_EndSystem.Text = "END IN STAR SYSTEM"
        Me.TXT_EndSystem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_StartSystem
        '
        Me.Value_StartSystem.AutoEllipsis = True
        Me.Value_StartSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StartSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StartSystem.ForeColor = System.Drawing.Color.White
        Me.Value_StartSystem.Location = New System.Drawing.Point(272, 106)
        Me.Value_StartSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_StartSystem.Name = "Value_StartSystem"
        Me.Value_StartSystem.Size = New System.Drawing.Size(281, 29)
        Me.Value_StartSystem.TabIndex = 2323
        Me.Value_StartSystem.Text = "STAR SYSTEM NAME"
        Me.Value_StartSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StartSystem
        '
        Me.TXT_StartSystem.AutoEllipsis = True
        Me.TXT_StartSystem.BackColor = System.Drawing.Color.Black
        Me.TXT_StartSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StartSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StartSystem.Location = New System.Drawing.Point(24, 106)
        Me.TXT_StartSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StartSystem.Name = "TXT_StartSystem"
        Me.TXT_StartSystem.Size = New System.Drawing.Size(240, 29)
        Me.TXT_StartSystem.TabIndex = 2322
        Me.TXT_StartSystem.Text = "STARTING FROM STAR SYSTEM"
        Me.TXT_StartSystem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label204
        '
        Me.Label204.AutoEllipsis = True
        Me.Label204.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label204.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.ForeColor = System.Drawing.Color.Black
        Me.Label204.Location = New System.Drawing.Point(50, 235)
        Me.Label204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(540, 1)
        Me.Label204.TabIndex = 2321
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_AddWaypoints
        '
        Me.TXT_AddWaypoints.AutoEllipsis = True
        Me.TXT_AddWaypoints.BackColor = System.Drawing.Color.Black
        Me.TXT_AddWaypoints.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_AddWaypoints.ForeColor = System.Drawing.Color.White
        Me.TXT_AddWaypoints.Location = New System.Drawing.Point(50, 203)
        Me.TXT_AddWaypoints.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_AddWaypoints.Name = "TXT_AddWaypoints"
        Me.TXT_AddWaypoints.Size = New System.Drawing.Size(540, 34)
        Me.TXT_AddWaypoints.TabIndex = 2320
        Me.TXT_AddWaypoints.Text = "ADD WAYPOINTS"
        Me.TXT_AddWaypoints.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label184
        '
        Me.Label184.AutoEllipsis = True
        Me.Label184.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label184.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.ForeColor = System.Drawing.Color.Black
        Me.Label184.Location = New System.Drawing.Point(50, 52)
        Me.Label184.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(540, 2)
        Me.Label184.TabIndex = 2319
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_ExplorationData
        '
        Me.TXT_ExplorationData.AutoEllipsis = True
        Me.TXT_ExplorationData.BackColor = System.Drawing.Color.Black
        Me.TXT_ExplorationData.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_ExplorationData.ForeColor = System.Drawing.Color.White
        Me.TXT_ExplorationData.Location = New System.Drawing.Point(50, 20)
        Me.TXT_ExplorationData.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ExplorationData.Name = "TXT_ExplorationData"
        Me.TXT_ExplorationData.Size = New System.Drawing.Size(540, 34)
        Me.TXT_ExplorationData.TabIndex = 2318
        Me.TXT_ExplorationData.Text = "EXPLORATION BASE DATA"
        Me.TXT_ExplorationData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLine_FlightPlan
        '
        Me.BLine_FlightPlan.AutoEllipsis = True
        Me.BLine_FlightPlan.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BLine_FlightPlan.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLine_FlightPlan.ForeColor = System.Drawing.Color.Black
        Me.BLine_FlightPlan.Location = New System.Drawing.Point(646, 460)
        Me.BLine_FlightPlan.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BLine_FlightPlan.Name = "BLine_FlightPlan"
        Me.BLine_FlightPlan.Size = New System.Drawing.Size(561, 2)
        Me.BLine_FlightPlan.TabIndex = 2317
        Me.BLine_FlightPlan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FP_EndSystem
        '
        Me.Value_FP_EndSystem.AutoEllipsis = True
        Me.Value_FP_EndSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_EndSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_EndSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FP_EndSystem.Location = New System.Drawing.Point(646, 422)
        Me.Value_FP_EndSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_EndSystem.Name = "Value_FP_EndSystem"
        Me.Value_FP_EndSystem.Size = New System.Drawing.Size(417, 29)
        Me.Value_FP_EndSystem.TabIndex = 2316
        Me.Value_FP_EndSystem.Text = "END STAR SYSTEM"
        Me.Value_FP_EndSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Remove_WP9
        '
        Me.BTN_Remove_WP9.BackColor = System.Drawing.Color.Black
        Me.BTN_Remove_WP9.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Remove_WP9.Image = CType(resources.GetObject("BTN_Remove_WP9.Image"), System.Drawing.Image)
        Me.BTN_Remove_WP9.Location = New System.Drawing.Point(1156, 384)
        Me.BTN_Remove_WP9.Name = "BTN_Remove_WP9"
        Me.BTN_Remove_WP9.Size = New System.Drawing.Size(29, 29)
        Me.BTN_Remove_WP9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Remove_WP9.TabIndex = 2306
        Me.BTN_Remove_WP9.TabStop = False
        '
        'BTN_Down_WP9_WD3
        '
        Me.BTN_Down_WP9_WD3.AutoEllipsis = True
        Me.BTN_Down_WP9_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Down_WP9_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Down_WP9_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Down_WP9_WD3.Location = New System.Drawing.Point(709, 384)
        Me.BTN_Down_WP9_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Down_WP9_WD3.Name = "BTN_Down_WP9_WD3"
        Me.BTN_Down_WP9_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Down_WP9_WD3.TabIndex = 2309
        Me.BTN_Down_WP9_WD3.Text = "s"
        Me.BTN_Down_WP9_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FP_Waypoint9
        '
        Me.Value_FP_Waypoint9.AutoEllipsis = True
        Me.Value_FP_Waypoint9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_Waypoint9.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_FP_Waypoint9.Location = New System.Drawing.Point(737, 384)
        Me.Value_FP_Waypoint9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FP_Waypoint9.Name = "Value_FP_Waypoint9"
        Me.Value_FP_Waypoint9.Size = New System.Drawing.Size(325, 29)
        Me.Value_FP_Waypoint9.TabIndex = 2308
        Me.Value_FP_Waypoint9.Text = "WAYPOINT 9"
        Me.Value_FP_Waypoint9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Up_WP9_WD3
        '
        Me.BTN_Up_WP9_WD3.AutoEllipsis = True
        Me.BTN_Up_WP9_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Up_WP9_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Up_WP9_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Up_WP9_WD3.Location = New System.Drawing.Point(682, 384)
        Me.BTN_Up_WP9_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Up_WP9_WD3.Name = "BTN_Up_WP9_WD3"
        Me.BTN_Up_WP9_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Up_WP9_WD3.TabIndex = 2307
        Me.BTN_Up_WP9_WD3.Text = "p"
        Me.BTN_Up_WP9_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Remove_WP8
        '
        Me.BTN_Remove_WP8.BackColor = System.Drawing.Color.Black
        Me.BTN_Remove_WP8.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Remove_WP8.Image = CType(resources.GetObject("BTN_Remove_WP8.Image"), System.Drawing.Image)
        Me.BTN_Remove_WP8.Location = New System.Drawing.Point(1156, 349)
        Me.BTN_Remove_WP8.Name = "BTN_Remove_WP8"
        Me.BTN_Remove_WP8.Size = New System.Drawing.Size(29, 29)
        Me.BTN_Remove_WP8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Remove_WP8.TabIndex = 2301
        Me.BTN_Remove_WP8.TabStop = False
        '
        'BTN_Down_WP8_WD3
        '
        Me.BTN_Down_WP8_WD3.AutoEllipsis = True
        Me.BTN_Down_WP8_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Down_WP8_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Down_WP8_WD3.ForeColor = System.Drawing.Color.White
        Me.BTN_Down_WP8_WD3.Location = New System.Drawing.Point(709, 349)
        Me.BTN_Down_WP8_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Down_WP8_WD3.Name = "BTN_Down_WP8_WD3"
        Me.BTN_Down_WP8_WD3.Size = New System.Drawing.Size(25, 29)
        Me.BTN_Down_WP8_WD3.TabIndex = 2304
        Me.BTN_Down_WP8_WD3.Text = "q"
        Me.BTN_Down_WP8_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FP_Waypoint8
        '
        Me.Value_FP_Waypoint8.AutoEllipsis = True
        Me.Value_FP_Waypoint8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FP_Waypoint8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FP_Waypoint8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    End Sub
End Class
