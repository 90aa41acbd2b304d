Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.Info_Pad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_Pad.TabIndex = 2318
        Me.Info_Pad.TabStop = False
        '
        'Info_AllegianceFilter
        '
        Me.Info_AllegianceFilter.BackColor = System.Drawing.Color.Black
        Me.Info_AllegianceFilter.Image = My.Resources.Resources.info2
        Me.Info_AllegianceFilter.Location = New System.Drawing.Point(944, 249)
        Me.Info_AllegianceFilter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_AllegianceFilter.Name = "Info_AllegianceFilter"
        Me.Info_AllegianceFilter.Size = New System.Drawing.Size(27, 28)
        Me.Info_AllegianceFilter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_AllegianceFilter.TabIndex = 2317
        Me.Info_AllegianceFilter.TabStop = False
        '
        'Info_MarketFilter
        '
        Me.Info_MarketFilter.BackColor = System.Drawing.Color.Black
        Me.Info_MarketFilter.Image = My.Resources.Resources.info2
        Me.Info_MarketFilter.Location = New System.Drawing.Point(944, 102)
        Me.Info_MarketFilter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_MarketFilter.Name = "Info_MarketFilter"
        Me.Info_MarketFilter.Size = New System.Drawing.Size(27, 28)
        Me.Info_MarketFilter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_MarketFilter.TabIndex = 2316
        Me.Info_MarketFilter.TabStop = False
        '
        'Info_DataAge
        '
        Me.Info_DataAge.BackColor = System.Drawing.Color.Black
        Me.Info_DataAge.Image = My.Resources.Resources.info2
        Me.Info_DataAge.Location = New System.Drawing.Point(453, 491)
        Me.Info_DataAge.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_DataAge.Name = "Info_DataAge"
        Me.Info_DataAge.Size = New System.Drawing.Size(27, 28)
        Me.Info_DataAge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_DataAge.TabIndex = 2308
        Me.Info_DataAge.TabStop = False
        '
        'Info_ProfitUnit
        '
        Me.Info_ProfitUnit.BackColor = System.Drawing.Color.Black
        Me.Info_ProfitUnit.Image = My.Resources.Resources.info2
        Me.Info_ProfitUnit.Location = New System.Drawing.Point(453, 337)
        Me.Info_ProfitUnit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_ProfitUnit.Name = "Info_ProfitUnit"
        Me.Info_ProfitUnit.Size = New System.Drawing.Size(27, 28)
        Me.Info_ProfitUnit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_ProfitUnit.TabIndex = 2305
        Me.Info_ProfitUnit.TabStop = False
        '
        'Info_StarDistance
        '
        Me.Info_StarDistance.BackColor = System.Drawing.Color.Black
        Me.Info_StarDistance.Image = My.Resources.Resources.info2
        Me.Info_StarDistance.Location = New System.Drawing.Point(453, 260)
        Me.Info_StarDistance.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_StarDistance.Name = "Info_StarDistance"
        Me.Info_StarDistance.Size = New System.Drawing.Size(27, 28)
        Me.Info_StarDistance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_StarDistance.TabIndex = 2304
        Me.Info_StarDistance.TabStop = False
        '
        'Info_MarketDistance
        '
        Me.Info_MarketDistance.BackColor = System.Drawing.Color.Black
        Me.Info_MarketDistance.Image = My.Resources.Resources.info2
        Me.Info_MarketDistance.Location = New System.Drawing.Point(453, 183)
        Me.Info_MarketDistance.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_MarketDistance.Name = "Info_MarketDistance"
        Me.Info_MarketDistance.Size = New System.Drawing.Size(27, 28)
        Me.Info_MarketDistance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_MarketDistance.TabIndex = 2303
        Me.Info_MarketDistance.TabStop = False
        '
        'Info_SearchRange
        '
        Me.Info_SearchRange.BackColor = System.Drawing.Color.Black
        Me.Info_SearchRange.Image = My.Resources.Resources.info2
        Me.Info_SearchRange.Location = New System.Drawing.Point(453, 106)
        Me.Info_SearchRange.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_SearchRange.Name = "Info_SearchRange"
        Me.Info_SearchRange.Size = New System.Drawing.Size(27, 28)
        Me.Info_SearchRange.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_SearchRange.TabIndex = 2302
        Me.Info_SearchRange.TabStop = False
        '
        'LV_IncludedCommodities
        '
        Me.LV_IncludedCommodities.BackColor = System.Drawing.Color.Black
        Me.LV_IncludedCommodities.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LV_IncludedCommodities.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV_IncludedCommodities.ForeColor = System.Drawing.Color.White
        Me.LV_IncludedCommodities.FullRowSelect = True
        Me.LV_IncludedCommodities.HideSelection = False
        Me.LV_IncludedCommodities.LabelWrap = False
        Me.LV_IncludedCommodities.Location = New System.Drawing.Point(1005, 148)
        Me.LV_IncludedCommodities.Name = "LV_IncludedCommodities"
        Me.LV_IncludedCommodities.ShowGroups = False
        Me.LV_IncludedCommodities.Size = New System.Drawing.Size(524, 922)
        Me.LV_IncludedCommodities.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LV_IncludedCommodities.TabIndex = 2315
        Me.LV_IncludedCommodities.UseCompatibleStateImageBehavior = False
        Me.LV_IncludedCommodities.View = System.Windows.Forms.View.Details
        '
        'LV_ExcludedCommodities
        '
        Me.LV_ExcludedCommodities.BackColor = System.Drawing.Color.Black
        Me.LV_ExcludedCommodities.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LV_ExcludedCommodities.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV_ExcludedCommodities.ForeColor = System.Drawing.Color.White
        Me.LV_ExcludedCommodities.FullRowSelect = True
        Me.LV_ExcludedCommodities.HideSelection = False
        Me.LV_ExcludedCommodities.LabelWrap = False
        Me.LV_ExcludedCommodities.Location = New System.Drawing.Point(1830, 148)
        Me.LV_ExcludedCommodities.Name = "LV_ExcludedCommodities"
        Me.LV_ExcludedCommodities.ShowGroups = False
        Me.LV_ExcludedCommodities.Size = New System.Drawing.Size(524, 922)
        Me.LV_ExcludedCommodities.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LV_ExcludedCommodities.TabIndex = 2314
        Me.LV_ExcludedCommodities.UseCompatibleStateImageBehavior = False
        Me.LV_ExcludedCommodities.View = System.Windows.Forms.View.Details
        '
        'TF_Salvage
        '
        Me.TF_Salvage.BackColor = System.Drawing.Color.Black
        Me.TF_Salvage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Salvage.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Salvage.ForeColor = System.Drawing.Color.Black
        Me.TF_Salvage.Location = New System.Drawing.Point(546, 791)
        Me.TF_Salvage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Salvage.Name = "TF_Salvage"
        Me.TF_Salvage.Size = New System.Drawing.Size(20, 20)
        Me.TF_Salvage.TabIndex = 2312
        Me.TF_Salvage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Salvage
        '
        Me.TXT_Salvage.BackColor = System.Drawing.Color.Black
        Me.TXT_Salvage.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Salvage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Salvage.Location = New System.Drawing.Point(579, 788)
        Me.TXT_Salvage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Salvage.Name = "TXT_Salvage"
        Me.TXT_Salvage.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Salvage.TabIndex = 2311
        Me.TXT_Salvage.Text = "EXCLUDE SALVAGE COMMODITIES"
        Me.TXT_Salvage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(538, 705)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(435, 2)
        Me.Label6.TabIndex = 2301
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Filter_Commodities
        '
        Me.TXT_Filter_Commodities.BackColor = System.Drawing.Color.Black
        Me.TXT_Filter_Commodities.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Filter_Commodities.ForeColor = System.Drawing.Color.White
        Me.TXT_Filter_Commodities.Location = New System.Drawing.Point(538, 665)
        Me.TXT_Filter_Commodities.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Filter_Commodities.Name = "TXT_Filter_Commodities"
        Me.TXT_Filter_Commodities.Size = New System.Drawing.Size(414, 45)
        Me.TXT_Filter_Commodities.TabIndex = 2300
        Me.TXT_Filter_Commodities.Text = "COMMODITY FILTER"
        Me.TXT_Filter_Commodities.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_MiningResources
        '
        Me.TF_MiningResources.BackColor = System.Drawing.Color.Black
        Me.TF_MiningResources.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_MiningResources.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_MiningResources.ForeColor = System.Drawing.Color.Black
        Me.TF_MiningResources.Location = New System.Drawing.Point(546, 757)
        Me.TF_MiningResources.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_MiningResources.Name = "TF_MiningResources"
        Me.TF_MiningResources.Size = New System.Drawing.Size(20, 20)
        Me.TF_MiningResources.TabIndex = 2297
        Me.TF_MiningResources.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MiningResources
        '
        Me.TXT_MiningResources.BackColor = System.Drawing.Color.Black
        Me.TXT_MiningResources.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MiningResources.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MiningResources.Location = New System.Drawing.Point(579, 754)
        Me.TXT_MiningResources.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_MiningResources.Name = "TXT_MiningResources"
        Me.TXT_MiningResources.Size = New System.Drawing.Size(399, 28)
        Me.TXT_MiningResources.TabIndex = 2296
        Me.TXT_MiningResources.Text = "EXCLUDE MINING RESOURCES"
        Me.TXT_MiningResources.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Contraband
        '
        Me.TF_Contraband.BackColor = System.Drawing.Color.Black
        Me.TF_Contraband.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Contraband.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Contraband.ForeColor = System.Drawing.Color.Black
        Me.TF_Contraband.Location = New System.Drawing.Point(546, 723)
        Me.TF_Contraband.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Contraband.Name = "TF_Contraband"
        Me.TF_Contraband.Size = New System.Drawing.Size(20, 20)
        Me.TF_Contraband.TabIndex = 2295
        Me.TF_Contraband.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Contraband
        '
        Me.TXT_Contraband.BackColor = System.Drawing.Color.Black
        Me.TXT_Contraband.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Contraband.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Contraband.Location = New System.Drawing.Point(579, 720)
        Me.TXT_Contraband.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Contraband.Name = "TXT_Contraband"
        Me.TXT_Contraband.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Contraband.TabIndex = 2294
        Me.TXT_Contraband.Text = "EXCLUDE CONTRABAND"
        Me.TXT_Contraband.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_AutoExclude
        '
        Me.BTN_AutoExclude.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_AutoExclude.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_AutoExclude.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AutoExclude.ForeColor = System.Drawing.Color.Black
        Me.BTN_AutoExclude.Location = New System.Drawing.Point(1552, 92)
        Me.BTN_AutoExclude.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_AutoExclude.Name = "BTN_AutoExclude"
        Me.BTN_AutoExclude.Size = New System.Drawing.Size(254, 37)
        Me.BTN_AutoExclude.TabIndex = 2293
        Me.BTN_AutoExclude.Text = "AUTOMATIC"
        Me.BTN_AutoExclude.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ExcludeNone
        '
        Me.BTN_ExcludeNone.BackColor = System.Drawing.Color.Black
        Me.BTN_ExcludeNone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ExcludeNone.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ExcludeNone.ForeColor = System.Drawing.Color.DimGray
        Me.BTN_ExcludeNone.Location = New System.Drawing.Point(1552, 1040)
        Me.BTN_ExcludeNone.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_ExcludeNone.Name = "BTN_ExcludeNone"
        Me.BTN_ExcludeNone.Size = New System.Drawing.Size(254, 30)
        Me.BTN_ExcludeNone.TabIndex = 2292
        Me.BTN_ExcludeNone.Text = "EXCLUDE NONE"
        Me.BTN_ExcludeNone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ExcludeAll
        '
        Me.BTN_ExcludeAll.BackColor = System.Drawing.Color.Black
        Me.BTN_ExcludeAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ExcludeAll.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ExcludeAll.ForeColor = System.Drawing.Color.DimGray
        Me.BTN_ExcludeAll.Location = New System.Drawing.Point(1552, 994)
        Me.BTN_ExcludeAll.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_ExcludeAll.Name = "BTN_ExcludeAll"
        Me.BTN_ExcludeAll.Size = New System.Drawing.Size(254, 30)
        Me.BTN_ExcludeAll.TabIndex = 2291
        Me.BTN_ExcludeAll.Text = "EXCLUDE ALL"
        Me.BTN_ExcludeAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_IncludeNone
        '
        Me.BTN_IncludeNone.BackColor = System.Drawing.Color.Black
        Me.BTN_IncludeNone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_IncludeNone.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_IncludeNone.ForeColor = System.Drawing.Color.DimGray
        Me.BTN_IncludeNone.Location = New System.Drawing.Point(1552, 194)
        Me.BTN_IncludeNone.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_IncludeNone.Name = "BTN_IncludeNone"
        Me.BTN_IncludeNone.Size = New System.Drawing.Size(254, 30)
        Me.BTN_IncludeNone.TabIndex = 2287
        Me.BTN_IncludeNone.Text = "INCLUDE NONE"
        Me.BTN_IncludeNone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_IncludeAll
        '
        Me.BTN_IncludeAll.BackColor = System.Drawing.Color.Black
        Me.BTN_IncludeAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_IncludeAll.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_IncludeAll.ForeColor = System.Drawing.Color.DimGray
        Me.BTN_IncludeAll.Location = New System.Drawing.Point(1552, 148)
        Me.BTN_IncludeAll.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_IncludeAll.Name = "BTN_IncludeAll"
        Me.BTN_IncludeAll.Size = New System.Drawing.Size(254, 30)
        Me.BTN_IncludeAll.TabIndex = 2286
        Me.BTN_IncludeAll.Text = "INCLUDE ALL"
        Me.BTN_IncludeAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(1830, 132)
        Me.Label14.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(525, 2)
        Me.Label14.TabIndex = 2285
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Excluded
        '
        Me.TXT_Excluded.BackColor = System.Drawing.Color.Black
        Me.TXT_Excluded.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Excluded.ForeColor = System.Drawing.Color.White
        Me.TXT_Excluded.Location = New System.Drawing.Point(1830, 92)
        Me.TXT_Excluded.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Excluded.Name = "TXT_Excluded"
        Me.TXT_Excluded.Size = New System.Drawing.Size(525, 38)
        Me.TXT_Excluded.TabIndex = 2284
        Me.TXT_Excluded.Text = "XXX EXCLUDED COMMODITIES"
        Me.TXT_Excluded.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(1006, 132)
        Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(525, 2)
        Me.Label8.TabIndex = 2282
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Selected
        '
        Me.TXT_Selected.BackColor = System.Drawing.Color.Black
        Me.TXT_Selected.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Selected.ForeColor = System.Drawing.Color.White
        Me.TXT_Selected.Location = New System.Drawing.Point(1005, 92)
        Me.TXT_Selected.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Selected.Name = "TXT_Selected"
        Me.TXT_Selected.Size = New System.Drawing.Size(525, 38)
        Me.TXT_Selected.TabIndex = 2281
        Me.TXT_Selected.Text = "XXX SELECTED COMMODITIES"
        Me.TXT_Selected.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_Data
        '
        Me.TB_Data.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TB_Data.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Data.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_Data.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Data.ForeColor = System.Drawing.Color.White
        Me.TB_Data.Location = New System.Drawing.Point(244, 520)
        Me.TB_Data.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TB_Data.Multiline = True
        Me.TB_Data.Name = "TB_Data"
        Me.TB_Data.Size = New System.Drawing.Size(236, 31)
        Me.TB_Data.TabIndex = 2242
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(16, 491)
        Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(6, 62)
        Me.Label10.TabIndex = 2272
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Age
        '
        Me.Value_Age.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Age.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Age.ForeColor = System.Drawing.Color.White
        Me.Value_Age.Location = New System.Drawing.Point(22, 520)
        Me.Value_Age.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Age.Name = "Value_Age"
        Me.Value_Age.Size = New System.Drawing.Size(458, 31)
        Me.Value_Age.TabIndex = 2270
        Me.Value_Age.Text = "888 DAYS"
        Me.Value_Age.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Age
        '
        Me.TXT_Age.BackColor = System.Drawing.Color.Black
        Me.TXT_Age.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Age.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Age.Location = New System.Drawing.Point(22, 491)
        Me.TXT_Age.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Age.Name = "TXT_Age"
        Me.TXT_Age.Size = New System.Drawing.Size(458, 28)
        Me.TXT_Age.TabIndex = 2269
        Me.TXT_Age.Text = "DATA AGE"
        Me.TXT_Age.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(20, 551)
        Me.Label12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(460, 2)
        Me.Label12.TabIndex = 2271
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(538, 132)
        Me.Label13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(435, 2)
        Me.Label13.TabIndex = 2268
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Type
        '
        Me.TXT_Type.BackColor = System.Drawing.Color.Black
        Me.TXT_Type.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Type.ForeColor = System.Drawing.Color.White
        Me.TXT_Type.Location = New System.Drawing.Point(538, 92)
        Me.TXT_Type.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Type.Name = "TXT_Type"
        Me.TXT_Type.Size = New System.Drawing.Size(414, 45)
        Me.TXT_Type.TabIndex = 2267
        Me.TXT_Type.Text = "MARKET TYPE FILTER"
        Me.TXT_Type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(538, 523)
        Me.Label15.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(435, 2)
        Me.Label15.TabIndex = 2266
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Filter_Pad
        '
        Me.TXT_Filter_Pad.BackColor = System.Drawing.Color.Black
        Me.TXT_Filter_Pad.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Filter_Pad.ForeColor = System.Drawing.Color.White
        Me.TXT_Filter_Pad.Location = New System.Drawing.Point(538, 483)
        Me.TXT_Filter_Pad.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Filter_Pad.Name = "TXT_Filter_Pad"
        Me.TXT_Filter_Pad.Size = New System.Drawing.Size(414, 45)
        Me.TXT_Filter_Pad.TabIndex = 2265
        Me.TXT_Filter_Pad.Text = "LANDING PAD FILTER"
        Me.TXT_Filter_Pad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(538, 280)
        Me.Label18.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(435, 2)
        Me.Label18.TabIndex = 2264
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Filter_All
        '
        Me.TXT_Filter_All.BackColor = System.Drawing.Color.Black
        Me.TXT_Filter_All.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Filter_All.ForeColor = System.Drawing.Color.White
        Me.TXT_Filter_All.Location = New System.Drawing.Point(538, 240)
        Me.TXT_Filter_All.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Filter_All.Name = "TXT_Filter_All"
        Me.TXT_Filter_All.Size = New System.Drawing.Size(414, 45)
        Me.TXT_Filter_All.TabIndex = 2263
        Me.TXT_Filter_All.Text = "ALLEGIANCE FILTER"
        Me.TXT_Filter_All.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(16, 260)
        Me.Label20.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(6, 62)
        Me.Label20.TabIndex = 2262
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_StarDistance
        '
        Me.TXT_StarDistance.AutoEllipsis = True
        Me.TXT_StarDistance.BackColor = System.Drawing.Color.Black
        Me.TXT_StarDistance.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarDistance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarDistance.Location = New System.Drawing.Point(22, 260)
        Me.TXT_StarDistance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_StarDistance.Name = "TXT_StarDistance"
        Me.TXT_StarDistance.Size = New System.Drawing.Size(458, 28)
        Me.TXT_StarDistance.TabIndex = 2259
        Me.TXT_StarDistance.Text = "STAR DISTANCE"
        Me.TXT_StarDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(20, 320)
        Me.Label22.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(460, 2)
        Me.Label22.TabIndex = 2261
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label110.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(16, 414)
        Me.Label110.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(6, 62)
        Me.Label110.TabIndex = 2258
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label114.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label114.Location = New System.Drawing.Point(16, 337)
        Me.Label114.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(6, 62)
        Me.Label114.TabIndex = 2256
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label115.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(16, 183)
        Me.Label115.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(6, 62)
        Me.Label115.TabIndex = 2255
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Stock
        '
        Me.Value_Stock.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Stock.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Stock.ForeColor = System.Drawing.Color.White
        Me.Value_Stock.Location = New System.Drawing.Point(22, 443)
        Me.Value_Stock.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Stock.Name = "Value_Stock"
        Me.Value_Stock.Size = New System.Drawing.Size(458, 31)
        Me.Value_Stock.TabIndex = 2253
        Me.Value_Stock.Text = "88.888 UNITS"
        Me.Value_Stock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label119.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label119.Location = New System.Drawing.Point(20, 474)
        Me.Label119.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(460, 2)
        Me.Label119.TabIndex = 2254
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Unit
        '
        Me.Value_Unit.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Unit.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Unit.ForeColor = System.Drawing.Color.White
        Me.Value_Unit.Location = New System.Drawing.Point(22, 366)
        Me.Value_Unit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Unit.Name = "Value_Unit"
        Me.Value_Unit.Size = New System.Drawing.Size(458, 31)
        Me.Value_Unit.TabIndex = 2247
        Me.Value_Unit.Text = "88.888 CR."
        Me.Value_Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_ProfitpU
        '
        Me.TXT_ProfitpU.BackColor = System.Drawing.Color.Black
        Me.TXT_ProfitpU.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ProfitpU.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ProfitpU.Location = New System.Drawing.Point(22, 337)
        Me.TXT_ProfitpU.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_ProfitpU.Name = "TXT_ProfitpU"
        Me.TXT_ProfitpU.Size = New System.Drawing.Size(458, 28)
        Me.TXT_ProfitpU.TabIndex = 2246
        Me.TXT_ProfitpU.Text = "PROFIT/UNIT"
        Me.TXT_ProfitpU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label127.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(20, 397)
        Me.Label127.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(460, 2)
        Me.Label127.TabIndex = 2248
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Distance
        '
        Me.Value_Distance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Distance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Distance.ForeColor = System.Drawing.Color.White
        Me.Value_Distance.Location = New System.Drawing.Point(22, 212)
        Me.Value_Distance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Distance.Name = "Value_Distance"
        Me.Value_Distance.Size = New System.Drawing.Size(458, 31)
        Me.Value_Distance.TabIndex = 2244
        Me.Value_Distance.Text = "888 LY"
        Me.Value_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Distance2Markets
        '
        Me.TXT_Distance2Markets.AutoEllipsis = True
        Me.TXT_Distance2Markets.BackColor = System.Drawing.Color.Black
        Me.TXT_Distance2Markets.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Distance2Markets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Distance2Markets.Location = New System.Drawing.Point(22, 183)
        Me.TXT_Distance2Markets.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Distance2Markets.Name = "TXT_Distance2Markets"
        Me.TXT_Distance2Markets.Size = New System.Drawing.Size(458, 28)
        Me.TXT_Distance2Markets.TabIndex = 2243
        Me.TXT_Distance2Markets.Text = "MARKET DISTANCE"
        Me.TXT_Distance2Markets.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label131.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(20, 243)
        Me.Label131.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(460, 2)
        Me.Label131.TabIndex = 2245
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Range
        '
        Me.Value_Range.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Range.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Range.ForeColor = System.Drawing.Color.White
        Me.Value_Range.Location = New System.Drawing.Point(22, 135)
        Me.Value_Range.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Range.Name = "Value_Range"
        Me.Value_Range.Size = New System.Drawing.Size(458, 31)
        Me.Value_Range.TabIndex = 2239
        Me.Value_Range.Text = "8888 LY"
        Me.Value_Range.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Range
        '
        Me.TXT_Range.AutoEllipsis = True
        Me.TXT_Range.BackColor = System.Drawing.Color.Black
        Me.TXT_Range.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Range.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Range.Location = New System.Drawing.Point(22, 106)
        Me.TXT_Range.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Range.Name = "TXT_Range"
        Me.TXT_Range.Size = New System.Drawing.Size(458, 28)
        Me.TXT_Range.TabIndex = 2238
        Me.TXT_Range.Text = "SEARCH RANGE"
        Me.TXT_Range.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label135.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label135.Location = New System.Drawing.Point(20, 166)
        Me.Label135.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(460, 2)
        Me.Label135.TabIndex = 2241
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label136.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label136.Location = New System.Drawing.Point(16, 106)
        Me.Label136.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(6, 62)
        Me.Label136.TabIndex = 2240
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TF_Space
        '
        Me.TF_Space.BackColor = System.Drawing.Color.Black
        Me.TF_Space.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Space.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Space.ForeColor = System.Drawing.Color.Black
        Me.TF_Space.Location = New System.Drawing.Point(546, 148)
        Me.TF_Space.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Space.Name = "TF_Space"
        Me.TF_Space.Size = New System.Drawing.Size(20, 20)
        Me.TF_Space.TabIndex = 2236
        Me.TF_Space.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Space
        '
        Me.TXT_Space.BackColor = System.Drawing.Color.Black
        Me.TXT_Space.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Space.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Space.Location = New System.Drawing.Point(579, 145)
        Me.TXT_Space.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Space.Name = "TXT_Space"
        Me.TXT_Space.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Space.TabIndex = 2235
        Me.TXT_Space.Text = "SPACE STATION"
        Me.TXT_Space.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Planetary
        '
        Me.TF_Planetary.BackColor = System.Drawing.Color.Black
        Me.TF_Planetary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Planetary.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Planetary.ForeColor = System.Drawing.Color.Black
        Me.TF_Planetary.Location = New System.Drawing.Point(546, 182)
        Me.TF_Planetary.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Planetary.Name = "TF_Planetary"
        Me.TF_Planetary.Size = New System.Drawing.Size(20, 20)
        Me.TF_Planetary.TabIndex = 2234
        Me.TF_Planetary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Planetary
        '
        Me.TXT_Planetary.BackColor = System.Drawing.Color.Black
        Me.TXT_Planetary.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Planetary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Planetary.Location = New System.Drawing.Point(579, 178)
        Me.TXT_Planetary.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Planetary.Name = "TXT_Planetary"
        Me.TXT_Planetary.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Planetary.TabIndex = 2233
        Me.TXT_Planetary.Text = "PLANETARY"
        Me.TXT_Planetary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Pad_large
        '
        Me.TF_Pad_large.BackColor = System.Drawing.Color.Black
        Me.TF_Pad_large.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Pad_large.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Pad_large.ForeColor = System.Drawing.Color.Black
        Me.TF_Pad_large.Location = New System.Drawing.Point(546, 609)
        Me.TF_Pad_large.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Pad_large.Name = "TF_Pad_large"
        Me.TF_Pad_large.Size = New System.Drawing.Size(20, 20)
        Me.TF_Pad_large.TabIndex = 2232
        Me.TF_Pad_large.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Large
        '
        Me.TXT_Large.BackColor = System.Drawing.Color.Black
        Me.TXT_Large.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Large.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Large.Location = New System.Drawing.Point(579, 606)
        Me.TXT_Large.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Large.Name = "TXT_Large"
        Me.TXT_Large.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Large.TabIndex = 2231
        Me.TXT_Large.Text = "LARGE"
        Me.TXT_Large.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Pad_medium
        '
        Me.TF_Pad_medium.BackColor = System.Drawing.Color.Black
        Me.TF_Pad_medium.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Pad_medium.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Pad_medium.ForeColor = System.Drawing.Color.Black
        Me.TF_Pad_medium.Location = New System.Drawing.Point(546, 575)
        Me.TF_Pad_medium.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Pad_medium.Name = "TF_Pad_medium"
        Me.TF_Pad_medium.Size = New System.Drawing.Size(20, 20)
        Me.TF_Pad_medium.TabIndex = 2230
        Me.TF_Pad_medium.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Medium
        '
        Me.TXT_Medium.BackColor = System.Drawing.Color.Black
        Me.TXT_Medium.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Medium.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Medium.Location = New System.Drawing.Point(579, 572)
        Me.TXT_Medium.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Medium.Name = "TXT_Medium"
        Me.TXT_Medium.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Medium.TabIndex = 2229
        Me.TXT_Medium.Text = "MEDIUM"
        Me.TXT_Medium.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Pad_small
        '
        Me.TF_Pad_small.BackColor = System.Drawing.Color.Black
        Me.TF_Pad_small.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Pad_small.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Pad_small.ForeColor = System.Drawing.Color.Black
        Me.TF_Pad_small.Location = New System.Drawing.Point(546, 542)
        Me.TF_Pad_small.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Pad_small.Name = "TF_Pad_small"
        Me.TF_Pad_small.Size = New System.Drawing.Size(20, 20)
        Me.TF_Pad_small.TabIndex = 2228
        Me.TF_Pad_small.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Small
        '
        Me.TXT_Small.BackColor = System.Drawing.Color.Black
        Me.TXT_Small.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Small.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Small.Location = New System.Drawing.Point(579, 538)
        Me.TXT_Small.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Small.Name = "TXT_Small"
        Me.TXT_Small.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Small.TabIndex = 2227
        Me.TXT_Small.Text = "SMALL"
        Me.TXT_Small.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Juris_Ind
        '
        Me.TF_Juris_Ind.BackColor = System.Drawing.Color.Black
        Me.TF_Juris_Ind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Juris_Ind.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Juris_Ind.ForeColor = System.Drawing.Color.Black
        Me.TF_Juris_Ind.Location = New System.Drawing.Point(546, 434)
        Me.TF_Juris_Ind.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Juris_Ind.Name = "TF_Juris_Ind"
        Me.TF_Juris_Ind.Size = New System.Drawing.Size(20, 20)
        Me.TF_Juris_Ind.TabIndex = 2226
        Me.TF_Juris_Ind.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Independent
        '
        Me.TXT_Independent.BackColor = System.Drawing.Color.Black
        Me.TXT_Independent.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Independent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Independent.Location = New System.Drawing.Point(579, 431)
        Me.TXT_Independent.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Independent.Name = "TXT_Independent"
        Me.TXT_Independent.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Independent.TabIndex = 2225
        Me.TXT_Independent.Text = "INDEPENDENT"
        Me.TXT_Independent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Juris_Fed
        '
        Me.TF_Juris_Fed.BackColor = System.Drawing.Color.Black
        Me.TF_Juris_Fed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Juris_Fed.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Juris_Fed.ForeColor = System.Drawing.Color.Black
        Me.TF_Juris_Fed.Location = New System.Drawing.Point(546, 400)
        Me.TF_Juris_Fed.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Juris_Fed.Name = "TF_Juris_Fed"
        Me.TF_Juris_Fed.Size = New System.Drawing.Size(20, 20)
        Me.TF_Juris_Fed.TabIndex = 2224
        Me.TF_Juris_Fed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Federation
        '
        Me.TXT_Federation.BackColor = System.Drawing.Color.Black
        Me.TXT_Federation.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Federation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Federation.Location = New System.Drawing.Point(579, 397)
        Me.TXT_Federation.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Federation.Name = "TXT_Federation"
        Me.TXT_Federation.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Federation.TabIndex = 2223
        Me.TXT_Federation.Text = "FEDERATION"
        Me.TXT_Federation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Juris_Emp
        '
        Me.TF_Juris_Emp.BackColor = System.Drawing.Color.Black
        Me.TF_Juris_Emp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Juris_Emp.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Juris_Emp.ForeColor = System.Drawing.Color.Black
        Me.TF_Juris_Emp.Location = New System.Drawing.Point(546, 366)
        Me.TF_Juris_Emp.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Juris_Emp.Name = "TF_Juris_Emp"
        Me.TF_Juris_Emp.Size = New System.Drawing.Size(20, 20)
        Me.TF_Juris_Emp.TabIndex = 2222
        Me.TF_Juris_Emp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Empire
        '
        Me.TXT_Empire.BackColor = System.Drawing.Color.Black
        Me.TXT_Empire.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Empire.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Empire.Location = New System.Drawing.Point(579, 363)
        Me.TXT_Empire.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Empire.Name = "TXT_Empire"
        Me.TXT_Empire.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Empire.TabIndex = 2221
        Me.TXT_Empire.Text = "EMPIRE"
        Me.TXT_Empire.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Juris_All
        '
        Me.TF_Juris_All.BackColor = System.Drawing.Color.Black
        Me.TF_Juris_All.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Juris_All.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Juris_All.ForeColor = System.Drawing.Color.Black
        Me.TF_Juris_All.Location = New System.Drawing.Point(546, 332)
        Me.TF_Juris_All.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Juris_All.Name = "TF_Juris_All"
        Me.TF_Juris_All.Size = New System.Drawing.Size(20, 20)
        Me.TF_Juris_All.TabIndex = 2220
        Me.TF_Juris_All.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Alliance
        '
        Me.TXT_Alliance.BackColor = System.Drawing.Color.Black
        Me.TXT_Alliance.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Alliance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Alliance.Location = New System.Drawing.Point(579, 329)
        Me.TXT_Alliance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Alliance.Name = "TXT_Alliance"
        Me.TXT_Alliance.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Alliance.TabIndex = 2219
        Me.TXT_Alliance.Text = "ALLIANCE"
        Me.TXT_Alliance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Juris_Ana
        '
        Me.TF_Juris_Ana.BackColor = System.Drawing.Color.Black
        Me.TF_Juris_Ana.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Juris_Ana.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Juris_Ana.ForeColor = System.Drawing.Color.Black
        Me.TF_Juris_Ana.Location = New System.Drawing.Point(546, 298)
        Me.TF_Juris_Ana.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Juris_Ana.Name = "TF_Juris_Ana"
        Me.TF_Juris_Ana.Size = New System.Drawing.Size(20, 20)
        Me.TF_Juris_Ana.TabIndex = 2218
        Me.TF_Juris_Ana.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Anarchy
        '
        Me.TXT_Anarchy.BackColor = System.Drawing.Color.Black
        Me.TXT_Anarchy.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Anarchy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Anarchy.Location = New System.Drawing.Point(579, 295)
        Me.TXT_Anarchy.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Anarchy.Name = "TXT_Anarchy"
        Me.TXT_Anarchy.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Anarchy.TabIndex = 2217
        Me.TXT_Anarchy.Text = "ANARCHY"
        Me.TXT_Anarchy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TopLine
        '
        Me.TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TopLine.Location = New System.Drawing.Point(15, 71)
        Me.TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TopLine.Name = "TopLine"
        Me.TopLine.Size = New System.Drawing.Size(2340, 3)
        Me.TopLine.TabIndex = 2216
        Me.TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Filter
        '
        Me.TXT_Filter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Filter.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Filter.ForeColor = System.Drawing.Color.Black
        Me.TXT_Filter.Location = New System.Drawing.Point(15, 29)
        Me.TXT_Filter.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Filter.Name = "TXT_Filter"
        Me.TXT_Filter.Size = New System.Drawing.Size(465, 45)
        Me.TXT_Filter.TabIndex = 2215
        Me.TXT_Filter.Text = "ROUTE FILTER SETTINGS"
        Me.TXT_Filter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_StarDistance
        '
        Me.Value_StarDistance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarDistance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarDistance.ForeColor = System.Drawing.Color.White
        Me.Value_StarDistance.Location = New System.Drawing.Point(22, 289)
        Me.Value_StarDistance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarDistance.Name = "Value_StarDistance"
        Me.Value_StarDistance.Size = New System.Drawing.Size(458, 31)
        Me.Value_StarDistance.TabIndex = 2260
        Me.Value_StarDistance.Text = "8.888.888 LS"
        Me.Value_StarDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_MoveToExcluded
        '
        Me.BTN_MoveToExcluded.BackColor = System.Drawing.Color.Black
        Me.BTN_MoveToExcluded.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_MoveToExcluded.Image = My.Resources.Resources.arrow_red_out
        Me.BTN_MoveToExcluded.Location = New System.Drawing.Point(1552, 542)
        Me.BTN_MoveToExcluded.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_MoveToExcluded.Name = "BTN_MoveToExcluded"
        Me.BTN_MoveToExcluded.Size = New System.Drawing.Size(254, 60)
        Me.BTN_MoveToExcluded.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_MoveToExcluded.TabIndex = 2310
        Me.BTN_MoveToExcluded.TabStop = False
        '
        'BTN_MoveToSelected
        '
        Me.BTN_MoveToSelected.BackColor = System.Drawing.Color.Black
        Me.BTN_MoveToSelected.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_MoveToSelected.Image = My.Resources.Resources.arrow_green_out
        Me.BTN_MoveToSelected.Location = New System.Drawing.Point(1552, 615)
        Me.BTN_MoveToSelected.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_MoveToSelected.Name = "BTN_MoveToSelected"
        Me.BTN_MoveToSelected.Size = New System.Drawing.Size(254, 60)
        Me.BTN_MoveToSelected.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_MoveToSelected.TabIndex = 2309
        Me.BTN_MoveToSelected.TabStop = False
        '
        'Info_Stock
        '
        Me.Info_Stock.BackColor = System.Drawing.Color.Black
        Me.Info_Stock.Image = My.Resources.Resources.info2
        Me.Info_Stock.Location = New System.Drawing.Point(453, 414)
        Me.Info_Stock.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_Stock.Name = "Info_Stock"
        Me.Info_Stock.Size = New System.Drawing.Size(27, 28)
        Me.Info_Stock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_Stock.TabIndex = 2307
        Me.Info_Stock.TabStop = False
        '
        'TXT_BuyStock
        '
        Me.TXT_BuyStock.BackColor = System.Drawing.Color.Black
    End Sub

End Class
