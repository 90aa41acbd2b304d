Partial Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BTN_Hide = New System.Windows.Forms.Label()
        Me.BTN_Preview = New System.Windows.Forms.Label()
        Me.BTN_SearchRoute = New System.Windows.Forms.Label()
        Me.BTN_Start = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.Finder_Border = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TXT_Results = New System.Windows.Forms.Label()
        Me.TXT_Operation = New System.Windows.Forms.Label()
        Me.BTN_Control = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.FRM_Results = New System.Windows.Forms.GroupBox()
        Me.From_Age8 = New System.Windows.Forms.Label()
        Me.To_Age8 = New System.Windows.Forms.Label()
        Me.From_Age7 = New System.Windows.Forms.Label()
        Me.To_Age7 = New System.Windows.Forms.Label()
        Me.From_Age6 = New System.Windows.Forms.Label()
        Me.To_Age6 = New System.Windows.Forms.Label()
        Me.From_Age5 = New System.Windows.Forms.Label()
        Me.To_Age5 = New System.Windows.Forms.Label()
        Me.From_Age4 = New System.Windows.Forms.Label()
        Me.To_Age4 = New System.Windows.Forms.Label()
        Me.From_Age3 = New System.Windows.Forms.Label()
        Me.To_Age3 = New System.Windows.Forms.Label()
        Me.From_Age2 = New System.Windows.Forms.Label()
        Me.To_Age2 = New System.Windows.Forms.Label()
        Me.From_Age1 = New System.Windows.Forms.Label()
        Me.To_Age1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Sort_Age = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.WaitForCalc = New System.Windows.Forms.PictureBox()
        Me.From_Stock8 = New System.Windows.Forms.Label()
        Me.To_Stock8 = New System.Windows.Forms.Label()
        Me.From_Stock7 = New System.Windows.Forms.Label()
        Me.To_Stock7 = New System.Windows.Forms.Label()
        Me.From_Stock6 = New System.Windows.Forms.Label()
        Me.To_Stock6 = New System.Windows.Forms.Label()
        Me.From_Stock5 = New System.Windows.Forms.Label()
        Me.To_Stock5 = New System.Windows.Forms.Label()
        Me.From_Stock4 = New System.Windows.Forms.Label()
        Me.To_Stock4 = New System.Windows.Forms.Label()
        Me.From_Stock3 = New System.Windows.Forms.Label()
        Me.To_Stock3 = New System.Windows.Forms.Label()
        Me.From_Stock2 = New System.Windows.Forms.Label()
        Me.To_Stock2 = New System.Windows.Forms.Label()
        Me.From_Stock1 = New System.Windows.Forms.Label()
        Me.To_Stock1 = New System.Windows.Forms.Label()
        Me.Sort_Stock = New System.Windows.Forms.Label()
        Me.Sort_LS = New System.Windows.Forms.Label()
        Me.From_LS8 = New System.Windows.Forms.Label()
        Me.To_LS8 = New System.Windows.Forms.Label()
        Me.From_LS7 = New System.Windows.Forms.Label()
        Me.To_LS7 = New System.Windows.Forms.Label()
        Me.From_LS6 = New System.Windows.Forms.Label()
        Me.To_LS6 = New System.Windows.Forms.Label()
        Me.From_LS5 = New System.Windows.Forms.Label()
        Me.To_LS5 = New System.Windows.Forms.Label()
        Me.From_LS4 = New System.Windows.Forms.Label()
        Me.To_LS4 = New System.Windows.Forms.Label()
        Me.From_LS3 = New System.Windows.Forms.Label()
        Me.To_LS3 = New System.Windows.Forms.Label()
        Me.From_LS2 = New System.Windows.Forms.Label()
        Me.To_LS2 = New System.Windows.Forms.Label()
        Me.From_LS1 = New System.Windows.Forms.Label()
        Me.To_LS1 = New System.Windows.Forms.Label()
        Me.Sort_Dir_Icon = New System.Windows.Forms.Label()
        Me.From_Profit8 = New System.Windows.Forms.Label()
        Me.From_Star8 = New System.Windows.Forms.Label()
        Me.To_Star8 = New System.Windows.Forms.Label()
        Me.From_Good8 = New System.Windows.Forms.Label()
        Me.To_Profit8 = New System.Windows.Forms.Label()
        Me.To_Good8 = New System.Windows.Forms.Label()
        Me.From_Profit7 = New System.Windows.Forms.Label()
        Me.From_Star7 = New System.Windows.Forms.Label()
        Me.To_Star7 = New System.Windows.Forms.Label()
        Me.From_Good7 = New System.Windows.Forms.Label()
        Me.To_Profit7 = New System.Windows.Forms.Label()
        Me.To_Good7 = New System.Windows.Forms.Label()
        Me.From_Profit6 = New System.Windows.Forms.Label()
        Me.From_Star6 = New System.Windows.Forms.Label()
        Me.To_Star6 = New System.Windows.Forms.Label()
        Me.From_Good6 = New System.Windows.Forms.Label()
        Me.To_Profit6 = New System.Windows.Forms.Label()
        Me.To_Good6 = New System.Windows.Forms.Label()
        Me.From_Profit5 = New System.Windows.Forms.Label()
        Me.From_Star5 = New System.Windows.Forms.Label()
        Me.To_Star5 = New System.Windows.Forms.Label()
        Me.From_Good5 = New System.Windows.Forms.Label()
        Me.To_Profit5 = New System.Windows.Forms.Label()
        Me.To_Good5 = New System.Windows.Forms.Label()
        Me.From_Profit4 = New System.Windows.Forms.Label()
        Me.From_Star4 = New System.Windows.Forms.Label()
        Me.To_Star4 = New System.Windows.Forms.Label()
        Me.From_Good4 = New System.Windows.Forms.Label()
        Me.To_Profit4 = New System.Windows.Forms.Label()
        Me.To_Good4 = New System.Windows.Forms.Label()
        Me.From_Profit3 = New System.Windows.Forms.Label()
        Me.From_Star3 = New System.Windows.Forms.Label()
        Me.To_Star3 = New System.Windows.Forms.Label()
        Me.From_Good3 = New System.Windows.Forms.Label()
        Me.To_Profit3 = New System.Windows.Forms.Label()
        Me.To_Good3 = New System.Windows.Forms.Label()
        Me.From_Profit2 = New System.Windows.Forms.Label()
        Me.From_Star2 = New System.Windows.Forms.Label()
        Me.To_Star2 = New System.Windows.Forms.Label()
        Me.From_Good2 = New System.Windows.Forms.Label()
        Me.To_Profit2 = New System.Windows.Forms.Label()
        Me.To_Good2 = New System.Windows.Forms.Label()
        Me.From_Profit1 = New System.Windows.Forms.Label()
        Me.From_Star1 = New System.Windows.Forms.Label()
        Me.To_Star1 = New System.Windows.Forms.Label()
        Me.From_Good1 = New System.Windows.Forms.Label()
        Me.To_Profit1 = New System.Windows.Forms.Label()
        Me.To_Good1 = New System.Windows.Forms.Label()
        Me.Total8 = New System.Windows.Forms.Label()
        Me.Distance8 = New System.Windows.Forms.Label()
        Me.From_Market8 = New System.Windows.Forms.Label()
        Me.To_Market8 = New System.Windows.Forms.Label()
        Me.From_Planetary8 = New System.Windows.Forms.PictureBox()
        Me.To_Planetary8 = New System.Windows.Forms.PictureBox()
        Me.From_Icon8 = New System.Windows.Forms.Label()
        Me.To_Icon8 = New System.Windows.Forms.Label()
        Me.Back8 = New System.Windows.Forms.Label()
        Me.Total7 = New System.Windows.Forms.Label()
        Me.Distance7 = New System.Windows.Forms.Label()
        Me.From_Market7 = New System.Windows.Forms.Label()
        Me.To_Market7 = New System.Windows.Forms.Label()
        Me.From_Planetary7 = New System.Windows.Forms.PictureBox()
        Me.To_Planetary7 = New System.Windows.Forms.PictureBox()
        Me.From_Icon7 = New System.Windows.Forms.Label()
        Me.To_Icon7 = New System.Windows.Forms.Label()
        Me.Back7 = New System.Windows.Forms.Label()
        Me.Total6 = New System.Windows.Forms.Label()
        Me.Distance6 = New System.Windows.Forms.Label()
        Me.From_Market6 = New System.Windows.Forms.Label()
        Me.To_Market6 = New System.Windows.Forms.Label()
        Me.From_Planetary6 = New System.Windows.Forms.PictureBox()
        Me.To_Planetary6 = New System.Windows.Forms.PictureBox()
        Me.From_Icon6 = New System.Windows.Forms.Label()
        Me.To_Icon6 = New System.Windows.Forms.Label()
        Me.Back6 = New System.Windows.Forms.Label()
        Me.Total5 = New System.Windows.Forms.Label()
        Me.Distance5 = New System.Windows.Forms.Label()
        Me.From_Market5 = New System.Windows.Forms.Label()
        Me.To_Market5 = New System.Windows.Forms.Label()
        Me.From_Planetary5 = New System.Windows.Forms.PictureBox()
        Me.To_Planetary5 = New System.Windows.Forms.PictureBox()
        Me.From_Icon5 = New System.Windows.Forms.Label()
        Me.To_Icon5 = New System.Windows.Forms.Label()
        Me.Back5 = New System.Windows.Forms.Label()
        Me.Total4 = New System.Windows.Forms.Label()
        Me.Distance4 = New System.Windows.Forms.Label()
        Me.From_Market4 = New System.Windows.Forms.Label()
        Me.To_Market4 = New System.Windows.Forms.Label()
        Me.From_Planetary4 = New System.Windows.Forms.PictureBox()
        Me.To_Planetary4 = New System.Windows.Forms.PictureBox()
        Me.From_Icon4 = New System.Windows.Forms.Label()
        Me.To_Icon4 = New System.Windows.Forms.Label()
        Me.Back4 = New System.Windows.Forms.Label()
        Me.Total3 = New System.Windows.Forms.Label()
        Me.Distance3 = New System.Windows.Forms.Label()
        Me.From_Market3 = New System.Windows.Forms.Label()
        Me.To_Market3 = New System.Windows.Forms.Label()
        Me.From_Planetary3 = New System.Windows.Forms.PictureBox()
        Me.To_Planetary3 = New System.Windows.Forms.PictureBox()
        Me.From_Icon3 = New System.Windows.Forms.Label()
        Me.To_Icon3 = New System.Windows.Forms.Label()
        Me.Back3 = New System.Windows.Forms.Label()
        Me.Total2 = New System.Windows.Forms.Label()
        Me.Distance2 = New System.Windows.Forms.Label()
        Me.From_Market2 = New System.Windows.Forms.Label()
        Me.To_Market2 = New System.Windows.Forms.Label()
        Me.From_Planetary2 = New System.Windows.Forms.PictureBox()
        Me.To_Planetary2 = New System.Windows.Forms.PictureBox()
        Me.From_Icon2 = New System.Windows.Forms.Label()
        Me.To_Icon2 = New System.Windows.Forms.Label()
        Me.Back2 = New System.Windows.Forms.Label()
        Me.Total1 = New System.Windows.Forms.Label()
        Me.Distance1 = New System.Windows.Forms.Label()
        Me.From_Market1 = New System.Windows.Forms.Label()
        Me.To_Market1 = New System.Windows.Forms.Label()
        Me.From_Planetary1 = New System.Windows.Forms.PictureBox()
        Me.To_Planetary1 = New System.Windows.Forms.PictureBox()
        Me.From_Icon1 = New System.Windows.Forms.Label()
        Me.To_Icon1 = New System.Windows.Forms.Label()
        Me.Back1 = New System.Windows.Forms.Label()
        Me.TR_Scrollbar = New System.Windows.Forms.VScrollBar()
        Me.Sort_Total = New System.Windows.Forms.Label()
        Me.Sort_Distance = New System.Windows.Forms.Label()
        Me.Sort_Profit = New System.Windows.Forms.Label()
        Me.Sort_Good = New System.Windows.Forms.Label()
        Me.Sort_Star = New System.Windows.Forms.Label()
        Me.Sort_Station = New System.Windows.Forms.Label()
        Me.Row_Highlight = New System.Windows.Forms.Label()
        Me.TXT_Found = New System.Windows.Forms.Label()
        Me.BTN_Filter = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.FRM_Filter = New System.Windows.Forms.GroupBox()
        Me.Info_Commodity = New System.Windows.Forms.PictureBox()
        Me.Info_Pad = New System.Windows.Forms.PictureBox()
        Me.Info_AllegianceFilter = New System.Windows.Forms.PictureBox()
        Me.Info_MarketFilter = New System.Windows.Forms.PictureBox()
        Me.LV_IncludedCommodities = New System.Windows.Forms.ListView()
        Me.LV_ExcludedCommodities = New System.Windows.Forms.ListView()
        Me.TF_Salvage = New System.Windows.Forms.Label()
        Me.TXT_Salvage = New System.Windows.Forms.Label()
        Me.Info_DataAge = New System.Windows.Forms.PictureBox()
        Me.Info_Stock = New System.Windows.Forms.PictureBox()
        Me.Info_ProfitRoute = New System.Windows.Forms.PictureBox()
        Me.Info_ProfitUnit = New System.Windows.Forms.PictureBox()
        Me.Info_StarDistance = New System.Windows.Forms.PictureBox()
        Me.Info_MarketDistance = New System.Windows.Forms.PictureBox()
        Me.Info_SearchRange = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TXT_Filter_Commodities = New System.Windows.Forms.Label()
        Me.TF_MiningResources = New System.Windows.Forms.Label()
        Me.TXT_MiningResources = New System.Windows.Forms.Label()
        Me.TF_Contraband = New System.Windows.Forms.Label()
        Me.TXT_Contraband = New System.Windows.Forms.Label()
        Me.BTN_AutoExclude = New System.Windows.Forms.Label()
        Me.BTN_ExcludeNone = New System.Windows.Forms.Label()
        Me.BTN_ExcludeAll = New System.Windows.Forms.Label()
        Me.BTN_IncludeNone = New System.Windows.Forms.Label()
        Me.BTN_IncludeAll = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TXT_Excluded = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TXT_Selected = New System.Windows.Forms.Label()
        Me.TB_Data = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Value_Age = New System.Windows.Forms.Label()
        Me.TXT_Age = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TXT_Type = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TXT_Filter_Pad = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TXT_Filter_All = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TXT_S2Star = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Value_Stock = New System.Windows.Forms.Label()
        Me.TXT_Stock = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Value_Route = New System.Windows.Forms.Label()
        Me.TXT_Route = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Value_Unit = New System.Windows.Forms.Label()
        Me.TXT_Profit = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Value_Distance = New System.Windows.Forms.Label()
        Me.TXT_S2S = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Value_Range = New System.Windows.Forms.Label()
        Me.TXT_Range = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.TF_Space = New System.Windows.Forms.Label()
        Me.TXT_Space = New System.Windows.Forms.Label()
        Me.TF_Planetary = New System.Windows.Forms.Label()
        Me.TXT_Planetary = New System.Windows.Forms.Label()
        Me.TF_Pad_large = New System.Windows.Forms.Label()
        Me.TXT_Large = New System.Windows.Forms.Label()
        Me.TF_Pad_medium = New System.Windows.Forms.Label()
        Me.TXT_Medium = New System.Windows.Forms.Label()
        Me.TF_Pad_small = New System.Windows.Forms.Label()
        Me.TXT_Small = New System.Windows.Forms.Label()
        Me.TF_Juris_Ind = New System.Windows.Forms.Label()
        Me.TXT_Independent = New System.Windows.Forms.Label()
        Me.TF_Juris_Fed = New System.Windows.Forms.Label()
        Me.TXT_Federation = New System.Windows.Forms.Label()
        Me.TF_Juris_Emp = New System.Windows.Forms.Label()
        Me.TXT_Empire = New System.Windows.Forms.Label()
        Me.TF_Juris_All = New System.Windows.Forms.Label()
        Me.TXT_Alliance = New System.Windows.Forms.Label()
        Me.TF_Juris_Ana = New System.Windows.Forms.Label()
        Me.TXT_Anarchy = New System.Windows.Forms.Label()
        Me.TopLine = New System.Windows.Forms.Label()
        Me.TXT_Filter = New System.Windows.Forms.Label()
        Me.Value_StarDistance = New System.Windows.Forms.Label()
        Me.BTN_MoveToExcluded = New System.Windows.Forms.PictureBox()
        Me.BTN_MoveToSelected = New System.Windows.Forms.PictureBox()
        Me.PictureRoute = New System.Windows.Forms.PictureBox()
        Me.FRM_Results.SuspendLayout()
        CType(Me.WaitForCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.From_Planetary8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.To_Planetary8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.From_Planetary7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.To_Planetary7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.From_Planetary6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.To_Planetary6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.From_Planetary5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.To_Planetary5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.From_Planetary4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.To_Planetary4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.From_Planetary3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.To_Planetary3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.From_Planetary2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.To_Planetary2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.From_Planetary1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.To_Planetary1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Filter.SuspendLayout()
        CType(Me.Info_Commodity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_Pad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_AllegianceFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_MarketFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_DataAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_Stock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_ProfitRoute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_ProfitUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_StarDistance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_MarketDistance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info_SearchRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_MoveToExcluded, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_MoveToSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureRoute, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTN_Hide
        '
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(2062, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(191, 28)
        Me.BTN_Hide.TabIndex = 722
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Preview
        '
        Me.BTN_Preview.BackColor = System.Drawing.Color.Black
        Me.BTN_Preview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Preview.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Preview.ForeColor = System.Drawing.Color.White
        Me.BTN_Preview.Location = New System.Drawing.Point(684, 106)
        Me.BTN_Preview.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Preview.Name = "BTN_Preview"
        Me.BTN_Preview.Size = New System.Drawing.Size(449, 45)
        Me.BTN_Preview.TabIndex = 894
        Me.BTN_Preview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SearchRoute
        '
        Me.BTN_SearchRoute.BackColor = System.Drawing.Color.Black
        Me.BTN_SearchRoute.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SearchRoute.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SearchRoute.ForeColor = System.Drawing.Color.White
        Me.BTN_SearchRoute.Location = New System.Drawing.Point(222, 106)
        Me.BTN_SearchRoute.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_SearchRoute.Name = "BTN_SearchRoute"
        Me.BTN_SearchRoute.Size = New System.Drawing.Size(449, 45)
        Me.BTN_SearchRoute.TabIndex = 895
        Me.BTN_SearchRoute.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Start
        '
        Me.BTN_Start.BackColor = System.Drawing.Color.Black
        Me.BTN_Start.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Start.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Start.ForeColor = System.Drawing.Color.White
        Me.BTN_Start.Location = New System.Drawing.Point(1146, 106)
        Me.BTN_Start.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Start.Name = "BTN_Start"
        Me.BTN_Start.Size = New System.Drawing.Size(449, 45)
        Me.BTN_Start.TabIndex = 896
        Me.BTN_Start.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Info
        '
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(957, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(341, 28)
        Me.Panel_Info.TabIndex = 1100
        Me.Panel_Info.Text = "ROUTE FINDER"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Finder_Border
        '
        Me.Finder_Border.BackColor = System.Drawing.Color.Black
        Me.Finder_Border.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Finder_Border.Location = New System.Drawing.Point(0, 29)
        Me.Finder_Border.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Finder_Border.Name = "Finder_Border"
        Me.Finder_Border.Size = New System.Drawing.Size(2254, 1202)
        Me.Finder_Border.TabIndex = 1099
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 19)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1511, 523)
        Me.Label2.TabIndex = 1099
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(20, 220)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(2214, 5)
        Me.Label4.TabIndex = 1130
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Results
        '
        Me.TXT_Results.BackColor = System.Drawing.Color.Black
        Me.TXT_Results.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Results.ForeColor = System.Drawing.Color.White
        Me.TXT_Results.Location = New System.Drawing.Point(20, 180)
        Me.TXT_Results.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Results.Name = "TXT_Results"
        Me.TXT_Results.Size = New System.Drawing.Size(1002, 45)
        Me.TXT_Results.TabIndex = 1129
        Me.TXT_Results.Text = "SEARCH RESULTS"
        Me.TXT_Results.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Operation
        '
        Me.TXT_Operation.BackColor = System.Drawing.Color.Black
        Me.TXT_Operation.Font = New System.Drawing.Font("Sintony", 16.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Operation.ForeColor = System.Drawing.Color.White
        Me.TXT_Operation.Location = New System.Drawing.Point(214, 49)
        Me.TXT_Operation.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Operation.Name = "TXT_Operation"
        Me.TXT_Operation.Size = New System.Drawing.Size(1340, 45)
        Me.TXT_Operation.TabIndex = 1131
        Me.TXT_Operation.Text = "OPERATION"
        Me.TXT_Operation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Control
        '
        Me.BTN_Control.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Control.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Control.ForeColor = System.Drawing.Color.Black
        Me.BTN_Control.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Control.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(174, 28)
        Me.BTN_Control.TabIndex = 1133
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 750
        '
        'FRM_Results
        '
        Me.FRM_Results.BackColor = System.Drawing.Color.Black
        Me.FRM_Results.Controls.Add(Me.From_Age8)
        Me.FRM_Results.Controls.Add(Me.To_Age8)
        Me.FRM_Results.Controls.Add(Me.From_Age7)
        Me.FRM_Results.Controls.Add(Me.To_Age7)
        Me.FRM_Results.Controls.Add(Me.From_Age6)
        Me.FRM_Results.Controls.Add(Me.To_Age6)
        Me.FRM_Results.Controls.Add(Me.From_Age5)
        Me.FRM_Results.Controls.Add(Me.To_Age5)
        Me.FRM_Results.Controls.Add(Me.From_Age4)
        Me.FRM_Results.Controls.Add(Me.To_Age4)
        Me.FRM_Results.Controls.Add(Me.From_Age3)
        Me.FRM_Results.Controls.Add(Me.To_Age3)
        Me.FRM_Results.Controls.Add(Me.From_Age2)
        Me.FRM_Results.Controls.Add(Me.To_Age2)
        Me.FRM_Results.Controls.Add(Me.From_Age1)
        Me.FRM_Results.Controls.Add(Me.To_Age1)
        Me.FRM_Results.Controls.Add(Me.Label3)
        Me.FRM_Results.Controls.Add(Me.Sort_Age)
        Me.FRM_Results.Controls.Add(Me.ProgressBar1)
        Me.FRM_Results.Controls.Add(Me.WaitForCalc)
        Me.FRM_Results.Controls.Add(Me.From_Stock8)
        Me.FRM_Results.Controls.Add(Me.To_Stock8)
        Me.FRM_Results.Controls.Add(Me.From_Stock7)
        Me.FRM_Results.Controls.Add(Me.To_Stock7)
        Me.FRM_Results.Controls.Add(Me.From_Stock6)
        Me.FRM_Results.Controls.Add(Me.To_Stock6)
        Me.FRM_Results.Controls.Add(Me.From_Stock5)
        Me.FRM_Results.Controls.Add(Me.To_Stock5)
        Me.FRM_Results.Controls.Add(Me.From_Stock4)
        Me.FRM_Results.Controls.Add(Me.To_Stock4)
        Me.FRM_Results.Controls.Add(Me.From_Stock3)
        Me.FRM_Results.Controls.Add(Me.To_Stock3)
        Me.FRM_Results.Controls.Add(Me.From_Stock2)
        Me.FRM_Results.Controls.Add(Me.To_Stock2)
        Me.FRM_Results.Controls.Add(Me.From_Stock1)
        Me.FRM_Results.Controls.Add(Me.To_Stock1)
        Me.FRM_Results.Controls.Add(Me.Sort_Stock)
        Me.FRM_Results.Controls.Add(Me.Sort_LS)
        Me.FRM_Results.Controls.Add(Me.From_LS8)
        Me.FRM_Results.Controls.Add(Me.To_LS8)
        Me.FRM_Results.Controls.Add(Me.From_LS7)
        Me.FRM_Results.Controls.Add(Me.To_LS7)
        Me.FRM_Results.Controls.Add(Me.From_LS6)
        Me.FRM_Results.Controls.Add(Me.To_LS6)
        Me.FRM_Results.Controls.Add(Me.From_LS5)
        Me.FRM_Results.Controls.Add(Me.To_LS5)
        Me.FRM_Results.Controls.Add(Me.From_LS4)
        Me.FRM_Results.Controls.Add(Me.To_LS4)
        Me.FRM_Results.Controls.Add(Me.From_LS3)
        Me.FRM_Results.Controls.Add(Me.To_LS3)
        Me.FRM_Results.Controls.Add(Me.From_LS2)
        Me.FRM_Results.Controls.Add(Me.To_LS2)
        Me.FRM_Results.Controls.Add(Me.From_LS1)
        Me.FRM_Results.Controls.Add(Me.To_LS1)
        Me.FRM_Results.Controls.Add(Me.Sort_Dir_Icon)
        Me.FRM_Results.Controls.Add(Me.From_Profit8)
        Me.FRM_Results.Controls.Add(Me.From_Star8)
        Me.FRM_Results.Controls.Add(Me.To_Star8)
        Me.FRM_Results.Controls.Add(Me.From_Good8)
        Me.FRM_Results.Controls.Add(Me.To_Profit8)
        Me.FRM_Results.Controls.Add(Me.To_Good8)
        Me.FRM_Results.Controls.Add(Me.From_Profit7)
        Me.FRM_Results.Controls.Add(Me.From_Star7)
        Me.FRM_Results.Controls.Add(Me.To_Star7)
        Me.FRM_Results.Controls.Add(Me.From_Good7)
        Me.FRM_Results.Controls.Add(Me.To_Profit7)
        Me.FRM_Results.Controls.Add(Me.To_Good7)
        Me.FRM_Results.Controls.Add(Me.From_Profit6)
        Me.FRM_Results.Controls.Add(Me.From_Star6)
        Me.FRM_Results.Controls.Add(Me.To_Star6)
        Me.FRM_Results.Controls.Add(Me.From_Good6)
        Me.FRM_Results.Controls.Add(Me.To_Profit6)
        Me.FRM_Results.Controls.Add(Me.To_Good6)
        Me.FRM_Results.Controls.Add(Me.From_Profit5)
        Me.FRM_Results.Controls.Add(Me.From_Star5)
        Me.FRM_Results.Controls.Add(Me.To_Star5)
        Me.FRM_Results.Controls.Add(Me.From_Good5)
        Me.FRM_Results.Controls.Add(Me.To_Profit5)
        Me.FRM_Results.Controls.Add(Me.To_Good5)
        Me.FRM_Results.Controls.Add(Me.From_Profit4)
        Me.FRM_Results.Controls.Add(Me.From_Star4)
        Me.FRM_Results.Controls.Add(Me.To_Star4)
        Me.FRM_Results.Controls.Add(Me.From_Good4)
        Me.FRM_Results.Controls.Add(Me.To_Profit4)
        Me.FRM_Results.Controls.Add(Me.To_Good4)
        Me.FRM_Results.Controls.Add(Me.From_Profit3)
        Me.FRM_Results.Controls.Add(Me.From_Star3)
        Me.FRM_Results.Controls.Add(Me.To_Star3)
        Me.FRM_Results.Controls.Add(Me.From_Good3)
        Me.FRM_Results.Controls.Add(Me.To_Profit3)
        Me.FRM_Results.Controls.Add(Me.To_Good3)
        Me.FRM_Results.Controls.Add(Me.From_Profit2)
        Me.FRM_Results.Controls.Add(Me.From_Star2)
        Me.FRM_Results.Controls.Add(Me.To_Star2)
        Me.FRM_Results.Controls.Add(Me.From_Good2)
        Me.FRM_Results.Controls.Add(Me.To_Profit2)
        Me.FRM_Results.Controls.Add(Me.To_Good2)
        Me.FRM_Results.Controls.Add(Me.From_Profit1)
        Me.FRM_Results.Controls.Add(Me.From_Star1)
        Me.FRM_Results.Controls.Add(Me.To_Star1)
        Me.FRM_Results.Controls.Add(Me.From_Good1)
        Me.FRM_Results.Controls.Add(Me.To_Profit1)
        Me.FRM_Results.Controls.Add(Me.To_Good1)
        Me.FRM_Results.Controls.Add(Me.Total8)
        Me.FRM_Results.Controls.Add(Me.Distance8)
        Me.FRM_Results.Controls.Add(Me.From_Market8)
        Me.FRM_Results.Controls.Add(Me.To_Market8)
        Me.FRM_Results.Controls.Add(Me.From_Planetary8)
        Me.FRM_Results.Controls.Add(Me.To_Planetary8)
        Me.FRM_Results.Controls.Add(Me.From_Icon8)
        Me.FRM_Results.Controls.Add(Me.To_Icon8)
        Me.FRM_Results.Controls.Add(Me.Back8)
        Me.FRM_Results.Controls.Add(Me.Total7)
        Me.FRM_Results.Controls.Add(Me.Distance7)
        Me.FRM_Results.Controls.Add(Me.From_Market7)
        Me.FRM_Results.Controls.Add(Me.To_Market7)
        Me.FRM_Results.Controls.Add(Me.From_Planetary7)
        Me.FRM_Results.Controls.Add(Me.To_Planetary7)
        Me.FRM_Results.Controls.Add(Me.From_Icon7)
        Me.FRM_Results.Controls.Add(Me.To_Icon7)
        Me.FRM_Results.Controls.Add(Me.Back7)
        Me.FRM_Results.Controls.Add(Me.Total6)
        Me.FRM_Results.Controls.Add(Me.Distance6)
        Me.FRM_Results.Controls.Add(Me.From_Market6)
        Me.FRM_Results.Controls.Add(Me.To_Market6)
        Me.FRM_Results.Controls.Add(Me.From_Planetary6)
        Me.FRM_Results.Controls.Add(Me.To_Planetary6)
        Me.FRM_Results.Controls.Add(Me.From_Icon6)
        Me.FRM_Results.Controls.Add(Me.To_Icon6)
        Me.FRM_Results.Controls.Add(Me.Back6)
        Me.FRM_Results.Controls.Add(Me.Total5)
        Me.FRM_Results.Controls.Add(Me.Distance5)
        Me.FRM_Results.Controls.Add(Me.From_Market5)
        Me.FRM_Results.Controls.Add(Me.To_Market5)
        Me.FRM_Results.Controls.Add(Me.From_Planetary5)
        Me.FRM_Results.Controls.Add(Me.To_Planetary5)
        Me.FRM_Results.Controls.Add(Me.From_Icon5)
        Me.FRM_Results.Controls.Add(Me.To_Icon5)
        Me.FRM_Results.Controls.Add(Me.Back5)
        Me.FRM_Results.Controls.Add(Me.Total4)
        Me.FRM_Results.Controls.Add(Me.Distance4)
        Me.FRM_Results.Controls.Add(Me.From_Market4)
        Me.FRM_Results.Controls.Add(Me.To_Market4)
        Me.FRM_Results.Controls.Add(Me.From_Planetary4)
        Me.FRM_Results.Controls.Add(Me.To_Planetary4)
        Me.FRM_Results.Controls.Add(Me.From_Icon4)
        Me.FRM_Results.Controls.Add(Me.To_Icon4)
        Me.FRM_Results.Controls.Add(Me.Back4)
        Me.FRM_Results.Controls.Add(Me.Total3)
        Me.FRM_Results.Controls.Add(Me.Distance3)
        Me.FRM_Results.Controls.Add(Me.From_Market3)
        Me.FRM_Results.Controls.Add(Me.To_Market3)
        Me.FRM_Results.Controls.Add(Me.From_Planetary3)
        Me.FRM_Results.Controls.Add(Me.To_Planetary3)
        Me.FRM_Results.Controls.Add(Me.From_Icon3)
        Me.FRM_Results.Controls.Add(Me.To_Icon3)
        Me.FRM_Results.Controls.Add(Me.Back3)
        Me.FRM_Results.Controls.Add(Me.Total2)
        Me.FRM_Results.Controls.Add(Me.Distance2)
        Me.FRM_Results.Controls.Add(Me.From_Market2)
        Me.FRM_Results.Controls.Add(Me.To_Market2)
        Me.FRM_Results.Controls.Add(Me.From_Planetary2)
        Me.FRM_Results.Controls.Add(Me.To_Planetary2)
        Me.FRM_Results.Controls.Add(Me.From_Icon2)
        Me.FRM_Results.Controls.Add(Me.To_Icon2)
        Me.FRM_Results.Controls.Add(Me.Back2)
        Me.FRM_Results.Controls.Add(Me.Total1)
        Me.FRM_Results.Controls.Add(Me.Distance1)
        Me.FRM_Results.Controls.Add(Me.From_Market1)
        Me.FRM_Results.Controls.Add(Me.To_Market1)
        Me.FRM_Results.Controls.Add(Me.From_Planetary1)
        Me.FRM_Results.Controls.Add(Me.To_Planetary1)
        Me.FRM_Results.Controls.Add(Me.From_Icon1)
        Me.FRM_Results.Controls.Add(Me.To_Icon1)
        Me.FRM_Results.Controls.Add(Me.Back1)
        Me.FRM_Results.Controls.Add(Me.TR_Scrollbar)
        Me.FRM_Results.Controls.Add(Me.Sort_Total)
        Me.FRM_Results.Controls.Add(Me.Sort_Distance)
        Me.FRM_Results.Controls.Add(Me.Sort_Profit)
        Me.FRM_Results.Controls.Add(Me.Sort_Good)
        Me.FRM_Results.Controls.Add(Me.Sort_Star)
        Me.FRM_Results.Controls.Add(Me.Sort_Station)
        Me.FRM_Results.Controls.Add(Me.Row_Highlight)
        Me.FRM_Results.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Results.ForeColor = System.Drawing.Color.White
        Me.FRM_Results.Location = New System.Drawing.Point(20, 229)
        Me.FRM_Results.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Results.Name = "FRM_Results"
        Me.FRM_Results.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Results.Size = New System.Drawing.Size(2214, 980)
        Me.FRM_Results.TabIndex = 1136
        Me.FRM_Results.TabStop = False
        '
        'From_Age8
        '
        Me.From_Age8.AutoEllipsis = True
        Me.From_Age8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Age8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Age8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Age8.Location = New System.Drawing.Point(1416, 917)
        Me.From_Age8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Age8.Name = "From_Age8"
        Me.From_Age8.Size = New System.Drawing.Size(105, 31)
        Me.From_Age8.TabIndex = 1483
        Me.From_Age8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'To_Age8
        '
        Me.To_Age8.AutoEllipsis = True
        Me.To_Age8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Age8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Age8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Age8.Location = New System.Drawing.Point(1416, 872)
        Me.To_Age8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Age8.Name = "To_Age8"
        Me.To_Age8.Size = New System.Drawing.Size(105, 31)
        Me.To_Age8.TabIndex = 1482
        Me.To_Age8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Age7
        '
        Me.From_Age7.AutoEllipsis = True
        Me.From_Age7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Age7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Age7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Age7.Location = New System.Drawing.Point(1416, 806)
        Me.From_Age7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Age7.Name = "From_Age7"
        Me.From_Age7.Size = New System.Drawing.Size(105, 31)
        Me.From_Age7.TabIndex = 1481
        Me.From_Age7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'To_Age7
        '
        Me.To_Age7.AutoEllipsis = True
        Me.To_Age7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Age7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Age7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Age7.Location = New System.Drawing.Point(1416, 762)
        Me.To_Age7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Age7.Name = "To_Age7"
        Me.To_Age7.Size = New System.Drawing.Size(105, 31)
        Me.To_Age7.TabIndex = 1480
        Me.To_Age7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Age6
        '
        Me.From_Age6.AutoEllipsis = True
        Me.From_Age6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Age6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Age6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Age6.Location = New System.Drawing.Point(1416, 692)
        Me.From_Age6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Age6.Name = "From_Age6"
        Me.From_Age6.Size = New System.Drawing.Size(105, 31)
        Me.From_Age6.TabIndex = 1479
        Me.From_Age6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'To_Age6
        '
        Me.To_Age6.AutoEllipsis = True
        Me.To_Age6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Age6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Age6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Age6.Location = New System.Drawing.Point(1416, 648)
        Me.To_Age6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Age6.Name = "To_Age6"
        Me.To_Age6.Size = New System.Drawing.Size(105, 31)
        Me.To_Age6.TabIndex = 1478
        Me.To_Age6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Age5
        '
        Me.From_Age5.AutoEllipsis = True
        Me.From_Age5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Age5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Age5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Age5.Location = New System.Drawing.Point(1416, 582)
        Me.From_Age5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Age5.Name = "From_Age5"
        Me.From_Age5.Size = New System.Drawing.Size(105, 31)
        Me.From_Age5.TabIndex = 1477
        Me.From_Age5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'To_Age5
        '
        Me.To_Age5.AutoEllipsis = True
        Me.To_Age5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Age5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Age5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Age5.Location = New System.Drawing.Point(1416, 537)
        Me.To_Age5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Age5.Name = "To_Age5"
        Me.To_Age5.Size = New System.Drawing.Size(105, 31)
        Me.To_Age5.TabIndex = 1476
        Me.To_Age5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Age4
        '
        Me.From_Age4.AutoEllipsis = True
        Me.From_Age4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Age4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Age4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Age4.Location = New System.Drawing.Point(1416, 471)
        Me.From_Age4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Age4.Name = "From_Age4"
        Me.From_Age4.Size = New System.Drawing.Size(105, 31)
        Me.From_Age4.TabIndex = 1475
        Me.From_Age4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'To_Age4
        '
        Me.To_Age4.AutoEllipsis = True
        Me.To_Age4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Age4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Age4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Age4.Location = New System.Drawing.Point(1416, 426)
        Me.To_Age4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Age4.Name = "To_Age4"
        Me.To_Age4.Size = New System.Drawing.Size(105, 31)
        Me.To_Age4.TabIndex = 1474
        Me.To_Age4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Age3
        '
        Me.From_Age3.AutoEllipsis = True
        Me.From_Age3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Age3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Age3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Age3.Location = New System.Drawing.Point(1416, 360)
        Me.From_Age3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Age3.Name = "From_Age3"
        Me.From_Age3.Size = New System.Drawing.Size(105, 31)
        Me.From_Age3.TabIndex = 1473
        Me.From_Age3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'To_Age3
        '
        Me.To_Age3.AutoEllipsis = True
        Me.To_Age3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Age3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Age3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Age3.Location = New System.Drawing.Point(1416, 315)
        Me.To_Age3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Age3.Name = "To_Age3"
        Me.To_Age3.Size = New System.Drawing.Size(105, 31)
        Me.To_Age3.TabIndex = 1472
        Me.To_Age3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Age2
        '
        Me.From_Age2.AutoEllipsis = True
        Me.From_Age2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Age2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Age2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Age2.Location = New System.Drawing.Point(1416, 249)
        Me.From_Age2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Age2.Name = "From_Age2"
        Me.From_Age2.Size = New System.Drawing.Size(105, 31)
        Me.From_Age2.TabIndex = 1471
        Me.From_Age2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'To_Age2
        '
        Me.To_Age2.AutoEllipsis = True
        Me.To_Age2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Age2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Age2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Age2.Location = New System.Drawing.Point(1416, 205)
        Me.To_Age2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Age2.Name = "To_Age2"
        Me.To_Age2.Size = New System.Drawing.Size(105, 31)
        Me.To_Age2.TabIndex = 1470
        Me.To_Age2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Age1
        '
        Me.From_Age1.AutoEllipsis = True
        Me.From_Age1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Age1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Age1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Age1.Location = New System.Drawing.Point(1416, 138)
        Me.From_Age1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Age1.Name = "From_Age1"
        Me.From_Age1.Size = New System.Drawing.Size(105, 31)
        Me.From_Age1.TabIndex = 1469
        Me.From_Age1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'To_Age1
        '
        Me.To_Age1.AutoEllipsis = True
        Me.To_Age1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Age1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Age1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Age1.Location = New System.Drawing.Point(1416, 94)
        Me.To_Age1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Age1.Name = "To_Age1"
        Me.To_Age1.Size = New System.Drawing.Size(105, 31)
        Me.To_Age1.TabIndex = 1468
        Me.To_Age1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(15, 62)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(2151, 2)
        Me.Label3.TabIndex = 1465
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sort_Age
        '
        Me.Sort_Age.AutoEllipsis = True
        Me.Sort_Age.BackColor = System.Drawing.Color.Black
        Me.Sort_Age.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sort_Age.ForeColor = System.Drawing.Color.White
        Me.Sort_Age.Location = New System.Drawing.Point(1416, 31)
        Me.Sort_Age.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_Age.Name = "Sort_Age"
        Me.Sort_Age.Size = New System.Drawing.Size(105, 31)
        Me.Sort_Age.TabIndex = 1467
        Me.Sort_Age.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 968)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(2214, 9)
        Me.ProgressBar1.TabIndex = 1466
        '
        'WaitForCalc
        '
        Me.WaitForCalc.BackColor = System.Drawing.Color.Black
        Me.WaitForCalc.Image = My.Resources.Resources.Work_indicator
        Me.WaitForCalc.Location = New System.Drawing.Point(1038, 477)
        Me.WaitForCalc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.WaitForCalc.Name = "WaitForCalc"
        Me.WaitForCalc.Size = New System.Drawing.Size(87, 89)
        Me.WaitForCalc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.WaitForCalc.TabIndex = 1465
        Me.WaitForCalc.TabStop = False
        '
        'From_Stock8
        '
        Me.From_Stock8.AutoEllipsis = True
        Me.From_Stock8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Stock8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Stock8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Stock8.Location = New System.Drawing.Point(1528, 917)
        Me.From_Stock8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Stock8.Name = "From_Stock8"
        Me.From_Stock8.Size = New System.Drawing.Size(129, 31)
        Me.From_Stock8.TabIndex = 1406
        Me.From_Stock8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'To_Stock8
        '
        Me.To_Stock8.AutoEllipsis = True
        Me.To_Stock8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Stock8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Stock8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Stock8.Location = New System.Drawing.Point(1528, 872)
        Me.To_Stock8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Stock8.Name = "To_Stock8"
        Me.To_Stock8.Size = New System.Drawing.Size(129, 31)
        Me.To_Stock8.TabIndex = 1405
        Me.To_Stock8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Stock7
        '
        Me.From_Stock7.AutoEllipsis = True
        Me.From_Stock7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Stock7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Stock7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Stock7.Location = New System.Drawing.Point(1528, 806)
        Me.From_Stock7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Stock7.Name = "From_Stock7"
        Me.From_Stock7.Size = New System.Drawing.Size(129, 31)
        Me.From_Stock7.TabIndex = 1404
        Me.From_Stock7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'To_Stock7
        '
        Me.To_Stock7.AutoEllipsis = True
        Me.To_Stock7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Stock7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Stock7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Stock7.Location = New System.Drawing.Point(1528, 762)
        Me.To_Stock7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Stock7.Name = "To_Stock7"
        Me.To_Stock7.Size = New System.Drawing.Size(129, 31)
        Me.To_Stock7.TabIndex = 1403
        Me.To_Stock7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Stock6
        '
        Me.From_Stock6.AutoEllipsis = True
        Me.From_Stock6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Stock6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Stock6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Stock6.Location = New System.Drawing.Point(1528, 692)
        Me.From_Stock6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Stock6.Name = "From_Stock6"
        Me.From_Stock6.Size = New System.Drawing.Size(129, 31)
        Me.From_Stock6.TabIndex = 1402
        Me.From_Stock6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'To_Stock6
        '
        Me.To_Stock6.AutoEllipsis = True
        Me.To_Stock6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Stock6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Stock6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Stock6.Location = New System.Drawing.Point(1528, 648)
        Me.To_Stock6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Stock6.Name = "To_Stock6"
        Me.To_Stock6.Size = New System.Drawing.Size(129, 31)
        Me.To_Stock6.TabIndex = 1401
        Me.To_Stock6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
