Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        '
        'Value_StationCount
        '
        Value_StationCount.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Value_StationCount.ForeColor = Color.White
        Value_StationCount.Location = New Point(2019, 15)
        Value_StationCount.Margin = New Padding(6, 0, 6, 0)
        Value_StationCount.Name = "Value_StationCount"
        Value_StationCount.Size = New Size(350, 44)
        Value_StationCount.TabIndex = 1179
        Value_StationCount.Text = "NUMBER OF STATIONS: 88"
        Value_StationCount.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label125
        '
        Label125.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label125.Font = New Font("Sintony", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Label125.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label125.Location = New Point(0, 62)
        Label125.Margin = New Padding(6, 0, 6, 0)
        Label125.Name = "Label125"
        Label125.Size = New Size(2370, 5)
        Label125.TabIndex = 1178
        Label125.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label_RouteSummary
        '
        Label_RouteSummary.AutoEllipsis = True
        Label_RouteSummary.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label_RouteSummary.Font = New Font("Sintony", 14.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Label_RouteSummary.ForeColor = Color.Black
        Label_RouteSummary.Location = New Point(0, 15)
        Label_RouteSummary.Margin = New Padding(6, 0, 6, 0)
        Label_RouteSummary.Name = "Label_RouteSummary"
        Label_RouteSummary.Size = New Size(540, 46)
        Label_RouteSummary.TabIndex = 1177
        Label_RouteSummary.Text = "ROUTE SUMMARY"
        Label_RouteSummary.TextAlign = ContentAlignment.MiddleLeft
        '
        'Value_RouteProfit
        '
        Value_RouteProfit.AutoEllipsis = True
        Value_RouteProfit.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        Value_RouteProfit.BorderStyle = BorderStyle.FixedSingle
        Value_RouteProfit.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Value_RouteProfit.ForeColor = Color.White
        Value_RouteProfit.Location = New Point(562, 15)
        Value_RouteProfit.Margin = New Padding(6, 0, 6, 0)
        Value_RouteProfit.Name = "Value_RouteProfit"
        Value_RouteProfit.Size = New Size(350, 44)
        Value_RouteProfit.TabIndex = 1180
        Value_RouteProfit.Text = "TOTAL PROFIT: 88.888.888 CR."
        Value_RouteProfit.TextAlign = ContentAlignment.MiddleCenter
        '
        'Value_TravelDistance
        '
        Value_TravelDistance.AutoEllipsis = True
        Value_TravelDistance.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        Value_TravelDistance.BorderStyle = BorderStyle.FixedSingle
        Value_TravelDistance.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Value_TravelDistance.ForeColor = Color.White
        Value_TravelDistance.Location = New Point(927, 15)
        Value_TravelDistance.Margin = New Padding(6, 0, 6, 0)
        Value_TravelDistance.Name = "Value_TravelDistance"
        Value_TravelDistance.Size = New Size(350, 44)
        Value_TravelDistance.TabIndex = 1183
        Value_TravelDistance.Text = "TRAVEL DISTANCE: 888.8 LY's"
        Value_TravelDistance.TextAlign = ContentAlignment.MiddleCenter
        '
        'PictureRoute
        '
        PictureRoute.BackColor = Color.Black
        PictureRoute.BorderStyle = BorderStyle.FixedSingle
        PictureRoute.Cursor = Cursors.Default
        PictureRoute.Location = New Point(15, 42)
        PictureRoute.Margin = New Padding(4, 5, 4, 5)
        PictureRoute.Name = "PictureRoute"
        PictureRoute.Size = New Size(191, 110)
        PictureRoute.SizeMode = PictureBoxSizeMode.StretchImage
        PictureRoute.TabIndex = 1466
        PictureRoute.TabStop = False
        '
        'TB_Name
        '
        TB_Name.BackColor = Color.Black
        TB_Name.BorderStyle = BorderStyle.None
        TB_Name.CharacterCasing = CharacterCasing.Upper
        TB_Name.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TB_Name.ForeColor = Color.White
        TB_Name.Location = New Point(1930, 0)
        TB_Name.Margin = New Padding(4, 5, 4, 5)
        TB_Name.Multiline = True
        TB_Name.Name = "TB_Name"
        TB_Name.Size = New Size(236, 29)
        TB_Name.TabIndex = 2243
        TB_Name.Text = "ABC"
        TB_Name.TextAlign = HorizontalAlignment.Center
        TB_Name.Visible = False
        '
        'LV_Names
        '
        LV_Names.BackColor = Color.FromArgb(CByte(0), CByte(0), CByte(32))
        LV_Names.BorderStyle = BorderStyle.FixedSingle
        LV_Names.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        LV_Names.ForeColor = Color.White
        LV_Names.FormattingEnabled = True
        LV_Names.ItemHeight = 30
        LV_Names.Location = New Point(1605, 0)
        LV_Names.Margin = New Padding(4, 5, 4, 5)
        LV_Names.Name = "LV_Names"
        LV_Names.Size = New Size(149, 32)
        LV_Names.Sorted = True
        LV_Names.TabIndex = 2244
        LV_Names.Visible = False
        '
        'FRM_NavPath
        '
        FRM_NavPath.BackColor = Color.Black
        FRM_NavPath.BackgroundImageLayout = ImageLayout.Stretch
        FRM_NavPath.BorderStyle = BorderStyle.FixedSingle
        FRM_NavPath.Controls.Add(SS_Label)
        FRM_NavPath.Font = New Font("Sintony", 9.749999!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        FRM_NavPath.ForeColor = Color.White
        FRM_NavPath.Location = New Point(15, 169)
        FRM_NavPath.Margin = New Padding(4, 5, 4, 5)
        FRM_NavPath.Name = "FRM_NavPath"
        FRM_NavPath.Size = New Size(2370, 1105)
        FRM_NavPath.TabIndex = 2245
        '
        'SS_Label
        '
        SS_Label.BackColor = Color.Black
        SS_Label.BorderStyle = BorderStyle.FixedSingle
        SS_Label.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SS_Label.ForeColor = Color.White
        SS_Label.Location = New Point(13, 12)
        SS_Label.Margin = New Padding(6, 0, 6, 0)
        SS_Label.Name = "SS_Label"
        SS_Label.Size = New Size(350, 37)
        SS_Label.TabIndex = 2247
        SS_Label.Text = "ROUTE OVERVIEW"
        SS_Label.TextAlign = ContentAlignment.MiddleCenter
        SS_Label.Visible = False
        '
        'BTN_NavPath
        '
        BTN_NavPath.BackColor = Color.Black
        BTN_NavPath.BorderStyle = BorderStyle.FixedSingle
        BTN_NavPath.Font = New Font("Sintony", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        BTN_NavPath.ForeColor = Color.White
        BTN_NavPath.Location = New Point(1671, 51)
        BTN_NavPath.Margin = New Padding(6, 0, 6, 0)
        BTN_NavPath.Name = "BTN_NavPath"
        BTN_NavPath.Size = New Size(350, 37)
        BTN_NavPath.TabIndex = 2246
        BTN_NavPath.Text = "ROUTE OVERVIEW"
        BTN_NavPath.TextAlign = ContentAlignment.MiddleCenter
        '
        'Panel_Route_Planner
        '
        AutoScaleDimensions = New SizeF(9.0!, 20.0!)
        AutoScaleMode = AutoScaleMode.Font
        AutoSize = True
        AutoSizeMode = AutoSizeMode.GrowAndShrink
        BackColor = Color.Fuchsia
        ClientSize = New Size(2400, 1283)
        Controls.Add(FRM_Filter)
        Controls.Add(BTN_NavPath)
        Controls.Add(LV_Names)
        Controls.Add(TB_Name)
        Controls.Add(BTN_SControl6)
        Controls.Add(BTN_SControl5)
        Controls.Add(BTN_SControl4)
        Controls.Add(BTN_SControl3)
        Controls.Add(BTN_SControl2)
        Controls.Add(BTN_SControl1)
        Controls.Add(Panel_RouteSummary)
        Controls.Add(TR_Scrollbar)
        Controls.Add(Station_Panel6)
        Controls.Add(Station_Panel5)
        Controls.Add(Station_Panel4)
        Controls.Add(Station_Panel3)
        Controls.Add(Station_Panel2)
        Controls.Add(Station_Panel1)
        Controls.Add(Panel_Values)
        Controls.Add(BTN_Filter)
        Controls.Add(BTN_Clear)
        Controls.Add(BTN_Load)
        Controls.Add(BTN_Preview)
        Controls.Add(BTN_Start)
        Controls.Add(PictureRoute)
        Controls.Add(Label17)
        Controls.Add(BTN_Control)
        Controls.Add(TXT_Operation)
        Controls.Add(BTN_Hide)
        Controls.Add(Panel_Info)
        Controls.Add(BTN_Delete)
        Controls.Add(BTN_Save)
        Controls.Add(Options_Border)
        Controls.Add(FRM_TS_Select)
        Controls.Add(FRM_NavPath)
        FormBorderStyle = FormBorderStyle.None
        Margin = New Padding(4, 5, 4, 5)
        Name = "Panel_Route_Planner"
        ShowIcon = False
        ShowInTaskbar = False
        Tag = "1600;834"
        Text = "Panel_RoutePlanner"
        TopMost = True
        TransparencyKey = Color.Fuchsia
        FRM_Filter.ResumeLayout(False)
        FRM_Filter.PerformLayout()
        CType(Info_SystemSecurity, ComponentModel.ISupportInitialize).EndInit()
        CType(Info_Cargo, ComponentModel.ISupportInitialize).EndInit()
        CType(Info_Commodity, ComponentModel.ISupportInitialize).EndInit()
        CType(Info_Pad, ComponentModel.ISupportInitialize).EndInit()
        CType(Info_AllegianceFilter, ComponentModel.ISupportInitialize).EndInit()
        CType(Info_MarketFilter, ComponentModel.ISupportInitialize).EndInit()
        CType(Info_DataAge, ComponentModel.ISupportInitialize).EndInit()
        CType(Info_ProfitUnit, ComponentModel.ISupportInitialize).EndInit()
        CType(Info_StarDistance, ComponentModel.ISupportInitialize).EndInit()
        CType(Info_MarketDistance, ComponentModel.ISupportInitialize).EndInit()
        CType(Info_SearchRange, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_MoveToExcluded, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_MoveToSelected, ComponentModel.ISupportInitialize).EndInit()
        CType(Info_Stock, ComponentModel.ISupportInitialize).EndInit()
        Panel_Values.ResumeLayout(False)
        Station_Panel1.ResumeLayout(False)
        CType(Value_StationType1, ComponentModel.ISupportInitialize).EndInit()
        Station_Panel2.ResumeLayout(False)
        CType(Value_StationType2, ComponentModel.ISupportInitialize).EndInit()
        Station_Panel3.ResumeLayout(False)
        CType(Value_StationType3, ComponentModel.ISupportInitialize).EndInit()
        Station_Panel6.ResumeLayout(False)
        CType(Value_StationType6, ComponentModel.ISupportInitialize).EndInit()
        Station_Panel5.ResumeLayout(False)
        CType(Value_StationType5, ComponentModel.ISupportInitialize).EndInit()
        Station_Panel4.ResumeLayout(False)
        CType(Value_StationType4, ComponentModel.ISupportInitialize).EndInit()
        FRM_TS_Select.ResumeLayout(False)
        CType(WaitForSellGoodsCalc, ComponentModel.ISupportInitialize).EndInit()
        CType(WaitForBuyGoodsCalc, ComponentModel.ISupportInitialize).EndInit()
        CType(WaitForStationCalc, ComponentModel.ISupportInitialize).EndInit()
        Panel_RouteSummary.ResumeLayout(False)
        CType(PictureRoute, ComponentModel.ISupportInitialize).EndInit()
        FRM_NavPath.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
