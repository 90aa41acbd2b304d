Partial Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BTN_Control = New System.Windows.Forms.Label()
        Me.BTN_Hide = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.Commodities_Background = New System.Windows.Forms.Label()
        Me.FRM_Info = New System.Windows.Forms.Panel()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.TXT_MinValue = New System.Windows.Forms.Label()
        Me.Bar50 = New System.Windows.Forms.Label()
        Me.Value_Stock = New System.Windows.Forms.Label()
        Me.Bar49 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Bar48 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Bar47 = New System.Windows.Forms.Label()
        Me.Value_Average = New System.Windows.Forms.Label()
        Me.Bar46 = New System.Windows.Forms.Label()
        Me.TXT_Average2 = New System.Windows.Forms.Label()
        Me.Bar45 = New System.Windows.Forms.Label()
        Me.TXT_Stock2 = New System.Windows.Forms.Label()
        Me.Bar44 = New System.Windows.Forms.Label()
        Me.Value_Buy = New System.Windows.Forms.Label()
        Me.Bar43 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Bar42 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Bar41 = New System.Windows.Forms.Label()
        Me.TXT_Category = New System.Windows.Forms.Label()
        Me.Bar40 = New System.Windows.Forms.Label()
        Me.Value_Sell = New System.Windows.Forms.Label()
        Me.Bar39 = New System.Windows.Forms.Label()
        Me.TXT_SellToMarket = New System.Windows.Forms.Label()
        Me.Bar38 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Bar37 = New System.Windows.Forms.Label()
        Me.Value_Commodity = New System.Windows.Forms.Label()
        Me.Bar36 = New System.Windows.Forms.Label()
        Me.TXT_BuyFromMarket = New System.Windows.Forms.Label()
        Me.Bar35 = New System.Windows.Forms.Label()
        Me.TXT_MaxValue = New System.Windows.Forms.Label()
        Me.Bar34 = New System.Windows.Forms.Label()
        Me.XLine = New System.Windows.Forms.Label()
        Me.Bar33 = New System.Windows.Forms.Label()
        Me.YLine = New System.Windows.Forms.Label()
        Me.Bar32 = New System.Windows.Forms.Label()
        Me.Bar1 = New System.Windows.Forms.Label()
        Me.Bar31 = New System.Windows.Forms.Label()
        Me.Bar2 = New System.Windows.Forms.Label()
        Me.Bar30 = New System.Windows.Forms.Label()
        Me.Bar3 = New System.Windows.Forms.Label()
        Me.Bar29 = New System.Windows.Forms.Label()
        Me.Bar4 = New System.Windows.Forms.Label()
        Me.Bar28 = New System.Windows.Forms.Label()
        Me.Bar5 = New System.Windows.Forms.Label()
        Me.Bar27 = New System.Windows.Forms.Label()
        Me.Bar6 = New System.Windows.Forms.Label()
        Me.Bar26 = New System.Windows.Forms.Label()
        Me.Bar7 = New System.Windows.Forms.Label()
        Me.Bar25 = New System.Windows.Forms.Label()
        Me.Bar8 = New System.Windows.Forms.Label()
        Me.Bar24 = New System.Windows.Forms.Label()
        Me.Bar9 = New System.Windows.Forms.Label()
        Me.Bar23 = New System.Windows.Forms.Label()
        Me.Bar10 = New System.Windows.Forms.Label()
        Me.Bar22 = New System.Windows.Forms.Label()
        Me.Bar11 = New System.Windows.Forms.Label()
        Me.Bar21 = New System.Windows.Forms.Label()
        Me.Bar12 = New System.Windows.Forms.Label()
        Me.Bar20 = New System.Windows.Forms.Label()
        Me.Bar13 = New System.Windows.Forms.Label()
        Me.Bar19 = New System.Windows.Forms.Label()
        Me.Bar14 = New System.Windows.Forms.Label()
        Me.Bar18 = New System.Windows.Forms.Label()
        Me.Bar15 = New System.Windows.Forms.Label()
        Me.Bar17 = New System.Windows.Forms.Label()
        Me.Bar16 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.BTN_SelectStation = New System.Windows.Forms.Label()
        Me.FRM_Commodities = New System.Windows.Forms.Panel()
        Me.Sell_Ind20 = New System.Windows.Forms.Label()
        Me.Buy_Ind20 = New System.Windows.Forms.Label()
        Me.Stock_Ind20 = New System.Windows.Forms.Label()
        Me.Stock20 = New System.Windows.Forms.Label()
        Me.Average20 = New System.Windows.Forms.Label()
        Me.Buy20 = New System.Windows.Forms.Label()
        Me.Sell20 = New System.Windows.Forms.Label()
        Me.Name20 = New System.Windows.Forms.Label()
        Me.Sell_Ind19 = New System.Windows.Forms.Label()
        Me.Buy_Ind19 = New System.Windows.Forms.Label()
        Me.Stock_Ind19 = New System.Windows.Forms.Label()
        Me.Stock19 = New System.Windows.Forms.Label()
        Me.Average19 = New System.Windows.Forms.Label()
        Me.Buy19 = New System.Windows.Forms.Label()
        Me.Sell19 = New System.Windows.Forms.Label()
        Me.Name19 = New System.Windows.Forms.Label()
        Me.Sell_Ind18 = New System.Windows.Forms.Label()
        Me.Buy_Ind18 = New System.Windows.Forms.Label()
        Me.Stock_Ind18 = New System.Windows.Forms.Label()
        Me.Stock18 = New System.Windows.Forms.Label()
        Me.Average18 = New System.Windows.Forms.Label()
        Me.Buy18 = New System.Windows.Forms.Label()
        Me.Sell18 = New System.Windows.Forms.Label()
        Me.Name18 = New System.Windows.Forms.Label()
        Me.Sell_Ind17 = New System.Windows.Forms.Label()
        Me.Buy_Ind17 = New System.Windows.Forms.Label()
        Me.Stock_Ind17 = New System.Windows.Forms.Label()
        Me.Stock17 = New System.Windows.Forms.Label()
        Me.Average17 = New System.Windows.Forms.Label()
        Me.Buy17 = New System.Windows.Forms.Label()
        Me.Sell17 = New System.Windows.Forms.Label()
        Me.Name17 = New System.Windows.Forms.Label()
        Me.Sell_Ind16 = New System.Windows.Forms.Label()
        Me.Buy_Ind16 = New System.Windows.Forms.Label()
        Me.Stock_Ind16 = New System.Windows.Forms.Label()
        Me.Stock16 = New System.Windows.Forms.Label()
        Me.Average16 = New System.Windows.Forms.Label()
        Me.Buy16 = New System.Windows.Forms.Label()
        Me.Sell16 = New System.Windows.Forms.Label()
        Me.Name16 = New System.Windows.Forms.Label()
        Me.Sell_Ind15 = New System.Windows.Forms.Label()
        Me.Buy_Ind15 = New System.Windows.Forms.Label()
        Me.Stock_Ind15 = New System.Windows.Forms.Label()
        Me.Stock15 = New System.Windows.Forms.Label()
        Me.Average15 = New System.Windows.Forms.Label()
        Me.Buy15 = New System.Windows.Forms.Label()
        Me.Sell15 = New System.Windows.Forms.Label()
        Me.Name15 = New System.Windows.Forms.Label()
        Me.Sell_Ind14 = New System.Windows.Forms.Label()
        Me.Buy_Ind14 = New System.Windows.Forms.Label()
        Me.Stock_Ind14 = New System.Windows.Forms.Label()
        Me.Stock14 = New System.Windows.Forms.Label()
        Me.Average14 = New System.Windows.Forms.Label()
        Me.Buy14 = New System.Windows.Forms.Label()
        Me.Sell14 = New System.Windows.Forms.Label()
        Me.Name14 = New System.Windows.Forms.Label()
        Me.Sell_Ind13 = New System.Windows.Forms.Label()
        Me.Buy_Ind13 = New System.Windows.Forms.Label()
        Me.Stock_Ind13 = New System.Windows.Forms.Label()
        Me.Stock13 = New System.Windows.Forms.Label()
        Me.Average13 = New System.Windows.Forms.Label()
        Me.Buy13 = New System.Windows.Forms.Label()
        Me.Sell13 = New System.Windows.Forms.Label()
        Me.Name13 = New System.Windows.Forms.Label()
        Me.Sell_Ind12 = New System.Windows.Forms.Label()
        Me.Buy_Ind12 = New System.Windows.Forms.Label()
        Me.Stock_Ind12 = New System.Windows.Forms.Label()
        Me.Stock12 = New System.Windows.Forms.Label()
        Me.Average12 = New System.Windows.Forms.Label()
        Me.Buy12 = New System.Windows.Forms.Label()
        Me.Sell12 = New System.Windows.Forms.Label()
        Me.Name12 = New System.Windows.Forms.Label()
        Me.Sell_Ind11 = New System.Windows.Forms.Label()
        Me.Buy_Ind11 = New System.Windows.Forms.Label()
        Me.Stock_Ind11 = New System.Windows.Forms.Label()
        Me.Stock11 = New System.Windows.Forms.Label()
        Me.Average11 = New System.Windows.Forms.Label()
        Me.Buy11 = New System.Windows.Forms.Label()
        Me.Sell11 = New System.Windows.Forms.Label()
        Me.Name11 = New System.Windows.Forms.Label()
        Me.Sell_Ind10 = New System.Windows.Forms.Label()
        Me.Buy_Ind10 = New System.Windows.Forms.Label()
        Me.Stock_Ind10 = New System.Windows.Forms.Label()
        Me.Stock10 = New System.Windows.Forms.Label()
        Me.Average10 = New System.Windows.Forms.Label()
        Me.Buy10 = New System.Windows.Forms.Label()
        Me.Sell10 = New System.Windows.Forms.Label()
        Me.Name10 = New System.Windows.Forms.Label()
        Me.Sell_Ind9 = New System.Windows.Forms.Label()
        Me.Buy_Ind9 = New System.Windows.Forms.Label()
        Me.Stock_Ind9 = New System.Windows.Forms.Label()
        Me.Stock9 = New System.Windows.Forms.Label()
        Me.Average9 = New System.Windows.Forms.Label()
        Me.Buy9 = New System.Windows.Forms.Label()
        Me.Sell9 = New System.Windows.Forms.Label()
        Me.Name9 = New System.Windows.Forms.Label()
        Me.Sell_Ind8 = New System.Windows.Forms.Label()
        Me.Buy_Ind8 = New System.Windows.Forms.Label()
        Me.Stock_Ind8 = New System.Windows.Forms.Label()
        Me.Stock8 = New System.Windows.Forms.Label()
        Me.Average8 = New System.Windows.Forms.Label()
        Me.Buy8 = New System.Windows.Forms.Label()
        Me.Sell8 = New System.Windows.Forms.Label()
        Me.Name8 = New System.Windows.Forms.Label()
        Me.Sell_Ind7 = New System.Windows.Forms.Label()
        Me.Buy_Ind7 = New System.Windows.Forms.Label()
        Me.Stock_Ind7 = New System.Windows.Forms.Label()
        Me.Stock7 = New System.Windows.Forms.Label()
        Me.Average7 = New System.Windows.Forms.Label()
        Me.Buy7 = New System.Windows.Forms.Label()
        Me.Sell7 = New System.Windows.Forms.Label()
        Me.Name7 = New System.Windows.Forms.Label()
        Me.Sell_Ind6 = New System.Windows.Forms.Label()
        Me.Buy_Ind6 = New System.Windows.Forms.Label()
        Me.Stock_Ind6 = New System.Windows.Forms.Label()
        Me.Stock6 = New System.Windows.Forms.Label()
        Me.Average6 = New System.Windows.Forms.Label()
        Me.Buy6 = New System.Windows.Forms.Label()
        Me.Sell6 = New System.Windows.Forms.Label()
        Me.Name6 = New System.Windows.Forms.Label()
        Me.Sell_Ind5 = New System.Windows.Forms.Label()
        Me.Buy_Ind5 = New System.Windows.Forms.Label()
        Me.Stock_Ind5 = New System.Windows.Forms.Label()
        Me.Stock5 = New System.Windows.Forms.Label()
        Me.Average5 = New System.Windows.Forms.Label()
        Me.Buy5 = New System.Windows.Forms.Label()
        Me.Sell5 = New System.Windows.Forms.Label()
        Me.Name5 = New System.Windows.Forms.Label()
        Me.Sell_Ind4 = New System.Windows.Forms.Label()
        Me.Buy_Ind4 = New System.Windows.Forms.Label()
        Me.Stock_Ind4 = New System.Windows.Forms.Label()
        Me.Stock4 = New System.Windows.Forms.Label()
        Me.Average4 = New System.Windows.Forms.Label()
        Me.Buy4 = New System.Windows.Forms.Label()
        Me.Sell4 = New System.Windows.Forms.Label()
        Me.Name4 = New System.Windows.Forms.Label()
        Me.Sell_Ind3 = New System.Windows.Forms.Label()
        Me.Buy_Ind3 = New System.Windows.Forms.Label()
        Me.Stock_Ind3 = New System.Windows.Forms.Label()
        Me.Stock3 = New System.Windows.Forms.Label()
        Me.Average3 = New System.Windows.Forms.Label()
        Me.Buy3 = New System.Windows.Forms.Label()
        Me.Sell3 = New System.Windows.Forms.Label()
        Me.Name3 = New System.Windows.Forms.Label()
        Me.Sell_Ind2 = New System.Windows.Forms.Label()
        Me.Buy_Ind2 = New System.Windows.Forms.Label()
        Me.Stock_Ind2 = New System.Windows.Forms.Label()
        Me.Stock2 = New System.Windows.Forms.Label()
        Me.Average2 = New System.Windows.Forms.Label()
        Me.Buy2 = New System.Windows.Forms.Label()
        Me.Sell2 = New System.Windows.Forms.Label()
        Me.Name2 = New System.Windows.Forms.Label()
        Me.Sell_Ind1 = New System.Windows.Forms.Label()
        Me.Buy_Ind1 = New System.Windows.Forms.Label()
        Me.Stock_Ind1 = New System.Windows.Forms.Label()
        Me.Stock1 = New System.Windows.Forms.Label()
        Me.Average1 = New System.Windows.Forms.Label()
        Me.Buy1 = New System.Windows.Forms.Label()
        Me.Sell1 = New System.Windows.Forms.Label()
        Me.Name1 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.TXT_Average = New System.Windows.Forms.Label()
        Me.TXT_Stock = New System.Windows.Forms.Label()
        Me.TXT_Buy = New System.Windows.Forms.Label()
        Me.TXT_Sell = New System.Windows.Forms.Label()
        Me.TXT_Commodity = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Com_Highlight = New System.Windows.Forms.Label()
        Me.LB_Categories = New System.Windows.Forms.ListBox()
        Me.BTN_SelectCategory = New System.Windows.Forms.Label()
        Me.SB_Commodities = New System.Windows.Forms.VScrollBar()
        Me.BTN_SelectStation_WD3 = New System.Windows.Forms.Label()
        Me.FRM_Markets = New System.Windows.Forms.Panel()
        Me.Value_Distance5 = New System.Windows.Forms.Label()
        Me.Value_Profit5 = New System.Windows.Forms.Label()
        Me.Value_Distance4 = New System.Windows.Forms.Label()
        Me.Value_Profit4 = New System.Windows.Forms.Label()
        Me.Value_Distance3 = New System.Windows.Forms.Label()
        Me.Value_Profit3 = New System.Windows.Forms.Label()
        Me.Value_Distance2 = New System.Windows.Forms.Label()
        Me.Value_Profit2 = New System.Windows.Forms.Label()
        Me.Value_Distance1 = New System.Windows.Forms.Label()
        Me.Value_Profit1 = New System.Windows.Forms.Label()
        Me.BTN_Preview = New System.Windows.Forms.Label()
        Me.Value_Eco5 = New System.Windows.Forms.Label()
        Me.Value_Market5 = New System.Windows.Forms.Label()
        Me.Value_Eco4 = New System.Windows.Forms.Label()
        Me.Value_Market4 = New System.Windows.Forms.Label()
        Me.Value_Eco3 = New System.Windows.Forms.Label()
        Me.Value_Market3 = New System.Windows.Forms.Label()
        Me.Value_Eco2 = New System.Windows.Forms.Label()
        Me.Value_Market2 = New System.Windows.Forms.Label()
        Me.Value_Eco1 = New System.Windows.Forms.Label()
        Me.Value_Market1 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.TXT_StationRank = New System.Windows.Forms.Label()
        Me.Station_Highlight = New System.Windows.Forms.Label()
        Me.Panel_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.LB_Markets = New System.Windows.Forms.ListBox()
        Me.TXT_ComMarket = New System.Windows.Forms.Label()
        Me.PIC5 = New System.Windows.Forms.PictureBox()
        Me.PIC4 = New System.Windows.Forms.PictureBox()
        Me.PIC3 = New System.Windows.Forms.PictureBox()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.BTN_ExpandList = New System.Windows.Forms.PictureBox()
        Me.PIC_Station = New System.Windows.Forms.PictureBox()
        Me.IMG_Category = New System.Windows.Forms.PictureBox()
        Me.FRM_Info.SuspendLayout()
        Me.FRM_Commodities.SuspendLayout()
        Me.FRM_Markets.SuspendLayout()
        CType(Me.PIC5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_ExpandList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Station, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMG_Category, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTN_Control
        '
        Me.BTN_Control.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Control.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Control.ForeColor = System.Drawing.Color.Black
        Me.BTN_Control.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Control.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(117, 19)
        Me.BTN_Control.TabIndex = 1265
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Hide
        '
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(854, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(139, 19)
        Me.BTN_Hide.TabIndex = 1263
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Info
        '
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(372, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(249, 19)
        Me.Panel_Info.TabIndex = 1262
        Me.Panel_Info.Text = "COMMODITY PANEL"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Commodities_Background
        '
        Me.Commodities_Background.BackColor = System.Drawing.Color.Black
        Me.Commodities_Background.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Commodities_Background.Location = New System.Drawing.Point(0, 19)
        Me.Commodities_Background.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Commodities_Background.Name = "Commodities_Background"
        Me.Commodities_Background.Size = New System.Drawing.Size(993, 725)
        Me.Commodities_Background.TabIndex = 1261
        '
        'FRM_Info
        '
        Me.FRM_Info.BackColor = System.Drawing.Color.Black
        Me.FRM_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Info.Controls.Add(Me.Label190)
        Me.FRM_Info.Controls.Add(Me.TXT_MinValue)
        Me.FRM_Info.Controls.Add(Me.IMG_Category)
        Me.FRM_Info.Controls.Add(Me.Bar50)
        Me.FRM_Info.Controls.Add(Me.Value_Stock)
        Me.FRM_Info.Controls.Add(Me.Bar49)
        Me.FRM_Info.Controls.Add(Me.Label11)
        Me.FRM_Info.Controls.Add(Me.Bar48)
        Me.FRM_Info.Controls.Add(Me.Label12)
        Me.FRM_Info.Controls.Add(Me.Bar47)
        Me.FRM_Info.Controls.Add(Me.Value_Average)
        Me.FRM_Info.Controls.Add(Me.Bar46)
        Me.FRM_Info.Controls.Add(Me.TXT_Average2)
        Me.FRM_Info.Controls.Add(Me.Bar45)
        Me.FRM_Info.Controls.Add(Me.TXT_Stock2)
        Me.FRM_Info.Controls.Add(Me.Bar44)
        Me.FRM_Info.Controls.Add(Me.Value_Buy)
        Me.FRM_Info.Controls.Add(Me.Bar43)
        Me.FRM_Info.Controls.Add(Me.Label8)
        Me.FRM_Info.Controls.Add(Me.Bar42)
        Me.FRM_Info.Controls.Add(Me.Label7)
        Me.FRM_Info.Controls.Add(Me.Bar41)
        Me.FRM_Info.Controls.Add(Me.TXT_Category)
        Me.FRM_Info.Controls.Add(Me.Bar40)
        Me.FRM_Info.Controls.Add(Me.Value_Sell)
        Me.FRM_Info.Controls.Add(Me.Bar39)
        Me.FRM_Info.Controls.Add(Me.TXT_SellToMarket)
        Me.FRM_Info.Controls.Add(Me.Bar38)
        Me.FRM_Info.Controls.Add(Me.Label17)
        Me.FRM_Info.Controls.Add(Me.Bar37)
        Me.FRM_Info.Controls.Add(Me.Value_Commodity)
        Me.FRM_Info.Controls.Add(Me.Bar36)
        Me.FRM_Info.Controls.Add(Me.TXT_BuyFromMarket)
        Me.FRM_Info.Controls.Add(Me.Bar35)
        Me.FRM_Info.Controls.Add(Me.TXT_MaxValue)
        Me.FRM_Info.Controls.Add(Me.Bar34)
        Me.FRM_Info.Controls.Add(Me.XLine)
        Me.FRM_Info.Controls.Add(Me.Bar33)
        Me.FRM_Info.Controls.Add(Me.YLine)
        Me.FRM_Info.Controls.Add(Me.Bar32)
        Me.FRM_Info.Controls.Add(Me.Bar1)
        Me.FRM_Info.Controls.Add(Me.Bar31)
        Me.FRM_Info.Controls.Add(Me.Bar2)
        Me.FRM_Info.Controls.Add(Me.Bar30)
        Me.FRM_Info.Controls.Add(Me.Bar3)
        Me.FRM_Info.Controls.Add(Me.Bar29)
        Me.FRM_Info.Controls.Add(Me.Bar4)
        Me.FRM_Info.Controls.Add(Me.Bar28)
        Me.FRM_Info.Controls.Add(Me.Bar5)
        Me.FRM_Info.Controls.Add(Me.Bar27)
        Me.FRM_Info.Controls.Add(Me.Bar6)
        Me.FRM_Info.Controls.Add(Me.Bar26)
        Me.FRM_Info.Controls.Add(Me.Bar7)
        Me.FRM_Info.Controls.Add(Me.Bar25)
        Me.FRM_Info.Controls.Add(Me.Bar8)
        Me.FRM_Info.Controls.Add(Me.Bar24)
        Me.FRM_Info.Controls.Add(Me.Bar9)
        Me.FRM_Info.Controls.Add(Me.Bar23)
        Me.FRM_Info.Controls.Add(Me.Bar10)
        Me.FRM_Info.Controls.Add(Me.Bar22)
        Me.FRM_Info.Controls.Add(Me.Bar11)
        Me.FRM_Info.Controls.Add(Me.Bar21)
        Me.FRM_Info.Controls.Add(Me.Bar12)
        Me.FRM_Info.Controls.Add(Me.Bar20)
        Me.FRM_Info.Controls.Add(Me.Bar13)
        Me.FRM_Info.Controls.Add(Me.Bar19)
        Me.FRM_Info.Controls.Add(Me.Bar14)
        Me.FRM_Info.Controls.Add(Me.Bar18)
        Me.FRM_Info.Controls.Add(Me.Bar15)
        Me.FRM_Info.Controls.Add(Me.Bar17)
        Me.FRM_Info.Controls.Add(Me.Bar16)
        Me.FRM_Info.Location = New System.Drawing.Point(631, 31)
        Me.FRM_Info.Name = "FRM_Info"
        Me.FRM_Info.Size = New System.Drawing.Size(350, 380)
        Me.FRM_Info.TabIndex = 1266
        '
        'Label190
        '
        Me.Label190.BackColor = System.Drawing.Color.Black
        Me.Label190.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label190.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label190.Location = New System.Drawing.Point(105, 357)
        Me.Label190.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(145, 19)
        Me.Label190.TabIndex = 1485
        Me.Label190.Text = "AVERAGE PRICE"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MinValue
        '
        Me.TXT_MinValue.BackColor = System.Drawing.Color.Black
        Me.TXT_MinValue.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MinValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MinValue.Location = New System.Drawing.Point(12, 355)
        Me.TXT_MinValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MinValue.Name = "TXT_MinValue"
        Me.TXT_MinValue.Size = New System.Drawing.Size(82, 22)
        Me.TXT_MinValue.TabIndex = 1484
        Me.TXT_MinValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar50
        '
        Me.Bar50.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar50.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar50.ForeColor = System.Drawing.Color.Black
        Me.Bar50.Location = New System.Drawing.Point(319, 244)
        Me.Bar50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar50.Name = "Bar50"
        Me.Bar50.Size = New System.Drawing.Size(3, 110)
        Me.Bar50.TabIndex = 1483
        Me.Bar50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Stock
        '
        Me.Value_Stock.BackColor = System.Drawing.Color.Black
        Me.Value_Stock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Value_Stock.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Value_Stock.ForeColor = System.Drawing.Color.White
        Me.Value_Stock.Location = New System.Drawing.Point(190, 155)
        Me.Value_Stock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Stock.Name = "Value_Stock"
        Me.Value_Stock.Size = New System.Drawing.Size(145, 25)
        Me.Value_Stock.TabIndex = 1462
        Me.Value_Stock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bar49
        '
        Me.Bar49.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar49.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar49.ForeColor = System.Drawing.Color.Black
        Me.Bar49.Location = New System.Drawing.Point(313, 254)
        Me.Bar49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar49.Name = "Bar49"
        Me.Bar49.Size = New System.Drawing.Size(3, 100)
        Me.Bar49.TabIndex = 1482
        Me.Bar49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(190, 149)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(145, 1)
        Me.Label11.TabIndex = 1461
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bar48
        '
        Me.Bar48.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar48.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar48.ForeColor = System.Drawing.Color.Black
        Me.Bar48.Location = New System.Drawing.Point(307, 244)
        Me.Bar48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar48.Name = "Bar48"
        Me.Bar48.Size = New System.Drawing.Size(3, 110)
        Me.Bar48.TabIndex = 1481
        Me.Bar48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(12, 149)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(145, 1)
        Me.Label12.TabIndex = 1460
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bar47
        '
        Me.Bar47.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar47.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar47.ForeColor = System.Drawing.Color.Black
        Me.Bar47.Location = New System.Drawing.Point(301, 254)
        Me.Bar47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar47.Name = "Bar47"
        Me.Bar47.Size = New System.Drawing.Size(3, 100)
        Me.Bar47.TabIndex = 1480
        Me.Bar47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Average
        '
        Me.Value_Average.BackColor = System.Drawing.Color.Black
        Me.Value_Average.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Value_Average.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Value_Average.ForeColor = System.Drawing.Color.White
        Me.Value_Average.Location = New System.Drawing.Point(12, 155)
        Me.Value_Average.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Average.Name = "Value_Average"
        Me.Value_Average.Size = New System.Drawing.Size(145, 25)
        Me.Value_Average.TabIndex = 1459
        Me.Value_Average.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bar46
        '
        Me.Bar46.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar46.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar46.ForeColor = System.Drawing.Color.Black
        Me.Bar46.Location = New System.Drawing.Point(295, 244)
        Me.Bar46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar46.Name = "Bar46"
        Me.Bar46.Size = New System.Drawing.Size(3, 110)
        Me.Bar46.TabIndex = 1479
        Me.Bar46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Average2
        '
        Me.TXT_Average2.BackColor = System.Drawing.Color.Black
        Me.TXT_Average2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_Average2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Average2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Average2.Location = New System.Drawing.Point(12, 130)
        Me.TXT_Average2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Average2.Name = "TXT_Average2"
        Me.TXT_Average2.Size = New System.Drawing.Size(145, 19)
        Me.TXT_Average2.TabIndex = 1458
        Me.TXT_Average2.Text = "AVERAGE"
        Me.TXT_Average2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar45
        '
        Me.Bar45.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar45.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar45.ForeColor = System.Drawing.Color.Black
        Me.Bar45.Location = New System.Drawing.Point(289, 254)
        Me.Bar45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar45.Name = "Bar45"
        Me.Bar45.Size = New System.Drawing.Size(3, 100)
        Me.Bar45.TabIndex = 1478
        Me.Bar45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Stock2
        '
        Me.TXT_Stock2.BackColor = System.Drawing.Color.Black
        Me.TXT_Stock2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_Stock2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Stock2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Stock2.Location = New System.Drawing.Point(190, 130)
        Me.TXT_Stock2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Stock2.Name = "TXT_Stock2"
        Me.TXT_Stock2.Size = New System.Drawing.Size(145, 19)
        Me.TXT_Stock2.TabIndex = 1457
        Me.TXT_Stock2.Text = "STOCK"
        Me.TXT_Stock2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar44
        '
        Me.Bar44.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar44.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar44.ForeColor = System.Drawing.Color.Black
        Me.Bar44.Location = New System.Drawing.Point(283, 244)
        Me.Bar44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar44.Name = "Bar44"
        Me.Bar44.Size = New System.Drawing.Size(3, 110)
        Me.Bar44.TabIndex = 1477
        Me.Bar44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Buy
        '
        Me.Value_Buy.BackColor = System.Drawing.Color.Black
        Me.Value_Buy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Value_Buy.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Value_Buy.ForeColor = System.Drawing.Color.White
        Me.Value_Buy.Location = New System.Drawing.Point(190, 100)
        Me.Value_Buy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Buy.Name = "Value_Buy"
        Me.Value_Buy.Size = New System.Drawing.Size(145, 25)
        Me.Value_Buy.TabIndex = 1456
        Me.Value_Buy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bar43
        '
        Me.Bar43.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar43.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar43.ForeColor = System.Drawing.Color.Black
        Me.Bar43.Location = New System.Drawing.Point(277, 254)
        Me.Bar43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar43.Name = "Bar43"
        Me.Bar43.Size = New System.Drawing.Size(3, 100)
        Me.Bar43.TabIndex = 1476
        Me.Bar43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(190, 94)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(145, 1)
        Me.Label8.TabIndex = 1455
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bar42
        '
        Me.Bar42.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar42.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar42.ForeColor = System.Drawing.Color.Black
        Me.Bar42.Location = New System.Drawing.Point(271, 244)
        Me.Bar42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar42.Name = "Bar42"
        Me.Bar42.Size = New System.Drawing.Size(3, 110)
        Me.Bar42.TabIndex = 1475
        Me.Bar42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(12, 94)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(145, 1)
        Me.Label7.TabIndex = 1454
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bar41
        '
        Me.Bar41.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar41.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar41.ForeColor = System.Drawing.Color.Black
        Me.Bar41.Location = New System.Drawing.Point(265, 254)
        Me.Bar41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar41.Name = "Bar41"
        Me.Bar41.Size = New System.Drawing.Size(3, 100)
        Me.Bar41.TabIndex = 1474
        Me.Bar41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Category
        '
        Me.TXT_Category.BackColor = System.Drawing.Color.Black
        Me.TXT_Category.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_Category.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Category.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Category.Location = New System.Drawing.Point(63, 43)
        Me.TXT_Category.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Category.Name = "TXT_Category"
        Me.TXT_Category.Size = New System.Drawing.Size(277, 20)
        Me.TXT_Category.TabIndex = 1453
        Me.TXT_Category.Text = "SELECT A COMMODITY"
        Me.TXT_Category.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar40
        '
        Me.Bar40.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar40.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar40.ForeColor = System.Drawing.Color.Black
        Me.Bar40.Location = New System.Drawing.Point(259, 244)
        Me.Bar40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar40.Name = "Bar40"
        Me.Bar40.Size = New System.Drawing.Size(3, 110)
        Me.Bar40.TabIndex = 1473
        Me.Bar40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Sell
        '
        Me.Value_Sell.BackColor = System.Drawing.Color.Black
        Me.Value_Sell.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Value_Sell.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Value_Sell.ForeColor = System.Drawing.Color.White
        Me.Value_Sell.Location = New System.Drawing.Point(12, 100)
        Me.Value_Sell.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Sell.Name = "Value_Sell"
        Me.Value_Sell.Size = New System.Drawing.Size(145, 25)
        Me.Value_Sell.TabIndex = 1452
        Me.Value_Sell.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bar39
        '
        Me.Bar39.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar39.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar39.ForeColor = System.Drawing.Color.Black
        Me.Bar39.Location = New System.Drawing.Point(253, 254)
        Me.Bar39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar39.Name = "Bar39"
        Me.Bar39.Size = New System.Drawing.Size(3, 100)
        Me.Bar39.TabIndex = 1472
        Me.Bar39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SellToMarket
        '
        Me.TXT_SellToMarket.BackColor = System.Drawing.Color.Black
        Me.TXT_SellToMarket.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_SellToMarket.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SellToMarket.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SellToMarket.Location = New System.Drawing.Point(12, 75)
        Me.TXT_SellToMarket.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SellToMarket.Name = "TXT_SellToMarket"
        Me.TXT_SellToMarket.Size = New System.Drawing.Size(145, 19)
        Me.TXT_SellToMarket.TabIndex = 1451
        Me.TXT_SellToMarket.Text = "SELL TO MARKET"
        Me.TXT_SellToMarket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar38
        '
        Me.Bar38.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar38.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar38.ForeColor = System.Drawing.Color.Black
        Me.Bar38.Location = New System.Drawing.Point(247, 244)
        Me.Bar38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar38.Name = "Bar38"
        Me.Bar38.Size = New System.Drawing.Size(3, 110)
        Me.Bar38.TabIndex = 1471
        Me.Bar38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(66, 39)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(274, 1)
        Me.Label17.TabIndex = 1448
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bar37
        '
        Me.Bar37.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar37.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar37.ForeColor = System.Drawing.Color.Black
        Me.Bar37.Location = New System.Drawing.Point(241, 254)
        Me.Bar37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar37.Name = "Bar37"
        Me.Bar37.Size = New System.Drawing.Size(3, 100)
        Me.Bar37.TabIndex = 1470
        Me.Bar37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Commodity
        '
        Me.Value_Commodity.AutoEllipsis = True
        Me.Value_Commodity.BackColor = System.Drawing.Color.Black
        Me.Value_Commodity.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Commodity.ForeColor = System.Drawing.Color.White
        Me.Value_Commodity.Location = New System.Drawing.Point(62, 12)
        Me.Value_Commodity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Commodity.Name = "Value_Commodity"
        Me.Value_Commodity.Size = New System.Drawing.Size(274, 30)
        Me.Value_Commodity.TabIndex = 1449
        Me.Value_Commodity.Text = "COMMODITY DETAILS"
        Me.Value_Commodity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar36
        '
        Me.Bar36.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar36.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar36.ForeColor = System.Drawing.Color.Black
        Me.Bar36.Location = New System.Drawing.Point(235, 244)
        Me.Bar36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar36.Name = "Bar36"
        Me.Bar36.Size = New System.Drawing.Size(3, 110)
        Me.Bar36.TabIndex = 1469
        Me.Bar36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BuyFromMarket
        '
        Me.TXT_BuyFromMarket.BackColor = System.Drawing.Color.Black
        Me.TXT_BuyFromMarket.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_BuyFromMarket.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BuyFromMarket.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BuyFromMarket.Location = New System.Drawing.Point(190, 75)
        Me.TXT_BuyFromMarket.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_BuyFromMarket.Name = "TXT_BuyFromMarket"
        Me.TXT_BuyFromMarket.Size = New System.Drawing.Size(145, 19)
        Me.TXT_BuyFromMarket.TabIndex = 1447
        Me.TXT_BuyFromMarket.Text = "BUY FROM MARKET"
        Me.TXT_BuyFromMarket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar35
        '
        Me.Bar35.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar35.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar35.ForeColor = System.Drawing.Color.Black
        Me.Bar35.Location = New System.Drawing.Point(229, 254)
        Me.Bar35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar35.Name = "Bar35"
        Me.Bar35.Size = New System.Drawing.Size(3, 100)
        Me.Bar35.TabIndex = 1468
        Me.Bar35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MaxValue
        '
        Me.TXT_MaxValue.BackColor = System.Drawing.Color.Black
        Me.TXT_MaxValue.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MaxValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MaxValue.Location = New System.Drawing.Point(12, 189)
        Me.TXT_MaxValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MaxValue.Name = "TXT_MaxValue"
        Me.TXT_MaxValue.Size = New System.Drawing.Size(82, 22)
        Me.TXT_MaxValue.TabIndex = 1431
        Me.TXT_MaxValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar34
        '
        Me.Bar34.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar34.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar34.ForeColor = System.Drawing.Color.Black
        Me.Bar34.Location = New System.Drawing.Point(223, 244)
        Me.Bar34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar34.Name = "Bar34"
        Me.Bar34.Size = New System.Drawing.Size(3, 110)
        Me.Bar34.TabIndex = 1467
        Me.Bar34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XLine
        '
        Me.XLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.XLine.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.XLine.Location = New System.Drawing.Point(20, 354)
        Me.XLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.XLine.Name = "XLine"
        Me.XLine.Size = New System.Drawing.Size(310, 1)
        Me.XLine.TabIndex = 1431
        Me.XLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar33
        '
        Me.Bar33.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar33.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar33.ForeColor = System.Drawing.Color.Black
        Me.Bar33.Location = New System.Drawing.Point(217, 254)
        Me.Bar33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar33.Name = "Bar33"
        Me.Bar33.Size = New System.Drawing.Size(3, 100)
        Me.Bar33.TabIndex = 1466
        Me.Bar33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YLine
        '
        Me.YLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YLine.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YLine.Location = New System.Drawing.Point(20, 208)
        Me.YLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.YLine.Name = "YLine"
        Me.YLine.Size = New System.Drawing.Size(1, 147)
        Me.YLine.TabIndex = 1432
        Me.YLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar32
        '
        Me.Bar32.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar32.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar32.ForeColor = System.Drawing.Color.Black
        Me.Bar32.Location = New System.Drawing.Point(211, 244)
        Me.Bar32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar32.Name = "Bar32"
        Me.Bar32.Size = New System.Drawing.Size(3, 110)
        Me.Bar32.TabIndex = 1465
        Me.Bar32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar1
        '
        Me.Bar1.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar1.ForeColor = System.Drawing.Color.Black
        Me.Bar1.Location = New System.Drawing.Point(25, 254)
        Me.Bar1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(3, 100)
        Me.Bar1.TabIndex = 1433
        Me.Bar1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar31
        '
        Me.Bar31.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar31.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar31.ForeColor = System.Drawing.Color.Black
        Me.Bar31.Location = New System.Drawing.Point(205, 254)
        Me.Bar31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar31.Name = "Bar31"
        Me.Bar31.Size = New System.Drawing.Size(3, 100)
        Me.Bar31.TabIndex = 1464
        Me.Bar31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar2
        '
        Me.Bar2.BackColor = System.Drawing.SystemColors.Highlight
        Me.Bar2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar2.ForeColor = System.Drawing.Color.Black
        Me.Bar2.Location = New System.Drawing.Point(31, 244)
        Me.Bar2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(3, 110)
        Me.Bar2.TabIndex = 1434
        Me.Bar2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar30
        '
        Me.Bar30.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar30.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar30.ForeColor = System.Drawing.Color.Black
        Me.Bar30.Location = New System.Drawing.Point(199, 244)
        Me.Bar30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar30.Name = "Bar30"
        Me.Bar30.Size = New System.Drawing.Size(3, 110)
        Me.Bar30.TabIndex = 1463
        Me.Bar30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar3
        '
        Me.Bar3.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar3.ForeColor = System.Drawing.Color.Black
        Me.Bar3.Location = New System.Drawing.Point(37, 254)
        Me.Bar3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar3.Name = "Bar3"
        Me.Bar3.Size = New System.Drawing.Size(3, 100)
        Me.Bar3.TabIndex = 1436
        Me.Bar3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar29
        '
        Me.Bar29.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar29.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar29.ForeColor = System.Drawing.Color.Black
        Me.Bar29.Location = New System.Drawing.Point(193, 254)
        Me.Bar29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar29.Name = "Bar29"
        Me.Bar29.Size = New System.Drawing.Size(3, 100)
        Me.Bar29.TabIndex = 1462
        Me.Bar29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar4
        '
        Me.Bar4.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar4.ForeColor = System.Drawing.Color.Black
        Me.Bar4.Location = New System.Drawing.Point(43, 244)
        Me.Bar4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar4.Name = "Bar4"
        Me.Bar4.Size = New System.Drawing.Size(3, 110)
        Me.Bar4.TabIndex = 1437
        Me.Bar4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar28
        '
        Me.Bar28.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar28.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar28.ForeColor = System.Drawing.Color.Black
        Me.Bar28.Location = New System.Drawing.Point(187, 244)
        Me.Bar28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar28.Name = "Bar28"
        Me.Bar28.Size = New System.Drawing.Size(3, 110)
        Me.Bar28.TabIndex = 1461
        Me.Bar28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar5
        '
        Me.Bar5.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar5.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar5.ForeColor = System.Drawing.Color.Black
        Me.Bar5.Location = New System.Drawing.Point(49, 254)
        Me.Bar5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar5.Name = "Bar5"
        Me.Bar5.Size = New System.Drawing.Size(3, 100)
        Me.Bar5.TabIndex = 1438
        Me.Bar5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar27
        '
        Me.Bar27.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar27.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar27.ForeColor = System.Drawing.Color.Black
        Me.Bar27.Location = New System.Drawing.Point(181, 254)
        Me.Bar27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar27.Name = "Bar27"
        Me.Bar27.Size = New System.Drawing.Size(3, 100)
        Me.Bar27.TabIndex = 1460
        Me.Bar27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar6
        '
        Me.Bar6.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar6.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar6.ForeColor = System.Drawing.Color.Black
        Me.Bar6.Location = New System.Drawing.Point(55, 244)
        Me.Bar6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar6.Name = "Bar6"
        Me.Bar6.Size = New System.Drawing.Size(3, 110)
        Me.Bar6.TabIndex = 1439
        Me.Bar6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar26
        '
        Me.Bar26.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar26.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar26.ForeColor = System.Drawing.Color.Black
        Me.Bar26.Location = New System.Drawing.Point(175, 244)
        Me.Bar26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar26.Name = "Bar26"
        Me.Bar26.Size = New System.Drawing.Size(3, 110)
        Me.Bar26.TabIndex = 1459
        Me.Bar26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar7
        '
        Me.Bar7.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar7.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar7.ForeColor = System.Drawing.Color.Black
        Me.Bar7.Location = New System.Drawing.Point(61, 254)
        Me.Bar7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar7.Name = "Bar7"
        Me.Bar7.Size = New System.Drawing.Size(3, 100)
        Me.Bar7.TabIndex = 1440
        Me.Bar7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar25
        '
        Me.Bar25.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar25.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar25.ForeColor = System.Drawing.Color.Black
        Me.Bar25.Location = New System.Drawing.Point(169, 254)
        Me.Bar25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar25.Name = "Bar25"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
