Partial Public Class Panel_Route_Planner
    Inherits Form
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        FRM_TS_Select.Controls.Add(TS_Security5)
        FRM_TS_Select.Controls.Add(SE_Select3)
        FRM_TS_Select.Controls.Add(SI_Avg3)
        FRM_TS_Select.Controls.Add(SE_Stock4)
        FRM_TS_Select.Controls.Add(TS_Security6)
        FRM_TS_Select.Controls.Add(SE_Select2)
        FRM_TS_Select.Controls.Add(SI_Avg2)
        FRM_TS_Select.Controls.Add(SE_Balance4)
        FRM_TS_Select.Controls.Add(Sort_Security_Icon)
        FRM_TS_Select.Controls.Add(SE_Select1)
        FRM_TS_Select.Controls.Add(SI_Avg1)
        FRM_TS_Select.Controls.Add(SE_Stock3)
        FRM_TS_Select.Controls.Add(TS_Security7)
        FRM_TS_Select.Controls.Add(SE_Select)
        FRM_TS_Select.Controls.Add(SE_Balance3)
        FRM_TS_Select.Controls.Add(TXT_Avg1)
        FRM_TS_Select.Controls.Add(SE_Stock2)
        FRM_TS_Select.Controls.Add(TS_Security10)
        FRM_TS_Select.Controls.Add(SE_Balance2)
        FRM_TS_Select.Controls.Add(SI_Select5)
        FRM_TS_Select.Controls.Add(SE_Stock1)
        FRM_TS_Select.Controls.Add(TS_Security8)
        FRM_TS_Select.Controls.Add(SE_Balance1)
        FRM_TS_Select.Controls.Add(SI_Stock5)
        FRM_TS_Select.Controls.Add(TXT_Stock2)
        FRM_TS_Select.Controls.Add(Sort_Security)
        FRM_TS_Select.Controls.Add(TXT_Balance2)
        FRM_TS_Select.Controls.Add(SI_Select4)
        FRM_TS_Select.Controls.Add(SE_Scrollbar)
        FRM_TS_Select.Controls.Add(TS_Security9)
        FRM_TS_Select.Controls.Add(SE_Price5)
        FRM_TS_Select.Controls.Add(SI_Balance5)
        FRM_TS_Select.Controls.Add(SE_Price4)
        FRM_TS_Select.Controls.Add(Sort_Type_Icon)
        FRM_TS_Select.Controls.Add(SE_Price3)
        FRM_TS_Select.Controls.Add(SI_Select3)
        FRM_TS_Select.Controls.Add(SE_Price2)
        FRM_TS_Select.Controls.Add(TS_Type10)
        FRM_TS_Select.Controls.Add(SE_Price1)
        FRM_TS_Select.Controls.Add(SI_Stock4)
        FRM_TS_Select.Controls.Add(TXT_Price2)
        FRM_TS_Select.Controls.Add(TS_Type9)
        FRM_TS_Select.Controls.Add(TXT_Commodity2)
        FRM_TS_Select.Controls.Add(SI_Select2)
        FRM_TS_Select.Controls.Add(Sort_Type)
        FRM_TS_Select.Controls.Add(SI_Balance4)
        FRM_TS_Select.Controls.Add(TS_Type8)
        FRM_TS_Select.Controls.Add(SI_Select1)
        FRM_TS_Select.Controls.Add(TS_Type1)
        FRM_TS_Select.Controls.Add(SI_Stock3)
        FRM_TS_Select.Controls.Add(TS_Type7)
        FRM_TS_Select.Controls.Add(SI_Select)
        FRM_TS_Select.Controls.Add(TS_Type2)
        FRM_TS_Select.Controls.Add(SI_Balance3)
        FRM_TS_Select.Controls.Add(TS_Type6)
        FRM_TS_Select.Controls.Add(SI_Stock2)
        FRM_TS_Select.Controls.Add(TS_Type3)
        FRM_TS_Select.Controls.Add(SI_Balance2)
        FRM_TS_Select.Controls.Add(TS_Type5)
        FRM_TS_Select.Controls.Add(SI_Stock1)
        FRM_TS_Select.Controls.Add(TS_Type4)
        FRM_TS_Select.Controls.Add(SI_Balance1)
        FRM_TS_Select.Controls.Add(Sort_SDist_Icon)
        FRM_TS_Select.Controls.Add(TS_SDist1)
        FRM_TS_Select.Controls.Add(TXT_Balance1)
        FRM_TS_Select.Controls.Add(TS_SDist2)
        FRM_TS_Select.Controls.Add(SI_Scrollbar)
        FRM_TS_Select.Controls.Add(TS_SDist3)
        FRM_TS_Select.Controls.Add(SI_Price5)
        FRM_TS_Select.Controls.Add(TS_SDist4)
        FRM_TS_Select.Controls.Add(SI_Price4)
        FRM_TS_Select.Controls.Add(TS_SDist10)
        FRM_TS_Select.Controls.Add(SI_Price3)
        FRM_TS_Select.Controls.Add(TS_SDist5)
        FRM_TS_Select.Controls.Add(SI_Price2)
        FRM_TS_Select.Controls.Add(TS_SDist9)
        FRM_TS_Select.Controls.Add(SI_Price1)
        FRM_TS_Select.Controls.Add(TS_SDist6)
        FRM_TS_Select.Controls.Add(TXT_Price1)
        FRM_TS_Select.Controls.Add(TS_SDist8)
        FRM_TS_Select.Controls.Add(TXT_Commodity1)
        FRM_TS_Select.Controls.Add(TS_SDist7)
        FRM_TS_Select.Controls.Add(Sort_SDist)
        FRM_TS_Select.Controls.Add(WaitForStationCalc)
        FRM_TS_Select.Controls.Add(PB_Stations)
        FRM_TS_Select.Controls.Add(Label11)
        FRM_TS_Select.Controls.Add(TXT_Markets)
        FRM_TS_Select.Controls.Add(TXT_MarketWares)
        FRM_TS_Select.Controls.Add(TS_Update10)
        FRM_TS_Select.Controls.Add(TS_Update9)
        FRM_TS_Select.Controls.Add(TS_Station10)
        FRM_TS_Select.Controls.Add(TS_Update8)
        FRM_TS_Select.Controls.Add(TS_Station9)
        FRM_TS_Select.Controls.Add(TS_Update7)
        FRM_TS_Select.Controls.Add(TS_Station1)
        FRM_TS_Select.Controls.Add(TS_Update6)
        FRM_TS_Select.Controls.Add(TS_Eco5)
        FRM_TS_Select.Controls.Add(TS_Station8)
        FRM_TS_Select.Controls.Add(TS_Update5)
        FRM_TS_Select.Controls.Add(TS_Eco4)
        FRM_TS_Select.Controls.Add(TS_Station2)
        FRM_TS_Select.Controls.Add(TS_Alleg1)
        FRM_TS_Select.Controls.Add(TS_Update4)
        FRM_TS_Select.Controls.Add(TS_Eco6)
        FRM_TS_Select.Controls.Add(TS_Station7)
        FRM_TS_Select.Controls.Add(TS_Alleg2)
        FRM_TS_Select.Controls.Add(TS_Update3)
        FRM_TS_Select.Controls.Add(TS_Eco3)
        FRM_TS_Select.Controls.Add(TS_Station3)
        FRM_TS_Select.Controls.Add(TS_Alleg3)
        FRM_TS_Select.Controls.Add(TS_Update2)
        FRM_TS_Select.Controls.Add(TS_Eco7)
        FRM_TS_Select.Controls.Add(TS_Station6)
        FRM_TS_Select.Controls.Add(TS_Alleg4)
        FRM_TS_Select.Controls.Add(TS_Update1)
        FRM_TS_Select.Controls.Add(TS_Eco2)
        FRM_TS_Select.Controls.Add(TS_Station4)
        FRM_TS_Select.Controls.Add(TS_Alleg5)
        FRM_TS_Select.Controls.Add(TS_Station5)
        FRM_TS_Select.Controls.Add(TS_Eco8)
        FRM_TS_Select.Controls.Add(TS_EDist1)
        FRM_TS_Select.Controls.Add(Sort_Discount_Icon)
        FRM_TS_Select.Controls.Add(TS_Alleg6)
        FRM_TS_Select.Controls.Add(Sort_Eco_Icon)
        FRM_TS_Select.Controls.Add(TS_EDist2)
        FRM_TS_Select.Controls.Add(Sort_Alleg_Icon)
        FRM_TS_Select.Controls.Add(TS_Eco1)
        FRM_TS_Select.Controls.Add(Sort_Station_Icon)
        FRM_TS_Select.Controls.Add(TS_EDist3)
        FRM_TS_Select.Controls.Add(Sort_Star_Icon)
        FRM_TS_Select.Controls.Add(TS_Alleg7)
        FRM_TS_Select.Controls.Add(TS_Scrollbar)
        FRM_TS_Select.Controls.Add(TS_EDist4)
        FRM_TS_Select.Controls.Add(TS_Discount10)
        FRM_TS_Select.Controls.Add(TS_Eco9)
        FRM_TS_Select.Controls.Add(TS_EDist10)
        FRM_TS_Select.Controls.Add(TS_EDist5)
        FRM_TS_Select.Controls.Add(TS_Discount9)
        FRM_TS_Select.Controls.Add(Sort_Discount)
        FRM_TS_Select.Controls.Add(TS_Alleg10)
        FRM_TS_Select.Controls.Add(TS_Alleg8)
        FRM_TS_Select.Controls.Add(TS_Discount8)
        FRM_TS_Select.Controls.Add(TS_Discount1)
        FRM_TS_Select.Controls.Add(TS_EDist9)
        FRM_TS_Select.Controls.Add(TS_EDist6)
        FRM_TS_Select.Controls.Add(TS_Discount7)
        FRM_TS_Select.Controls.Add(TS_Discount2)
        FRM_TS_Select.Controls.Add(TS_Eco10)
        FRM_TS_Select.Controls.Add(Sort_Alleg)
        FRM_TS_Select.Controls.Add(TS_Discount6)
        FRM_TS_Select.Controls.Add(TS_Discount3)
        FRM_TS_Select.Controls.Add(TS_EDist8)
        FRM_TS_Select.Controls.Add(TS_EDist7)
        FRM_TS_Select.Controls.Add(TS_Discount5)
        FRM_TS_Select.Controls.Add(TS_Discount4)
        FRM_TS_Select.Controls.Add(TS_Alleg9)
        FRM_TS_Select.Controls.Add(Sort_EDist)
        FRM_TS_Select.Controls.Add(Sort_Eco)
        FRM_TS_Select.Controls.Add(Sort_Station)
        FRM_TS_Select.Controls.Add(Sort_Star)
        FRM_TS_Select.Controls.Add(Sort_DataAge)
        FRM_TS_Select.Controls.Add(TXT_Stock1)
        FRM_TS_Select.Controls.Add(SI_Back6)
        FRM_TS_Select.Controls.Add(SI_Back1)
        FRM_TS_Select.Controls.Add(SI_Back2)
        FRM_TS_Select.Controls.Add(SI_Back3)
        FRM_TS_Select.Controls.Add(SI_Back4)
        FRM_TS_Select.Controls.Add(SI_Back5)
        FRM_TS_Select.Controls.Add(SE_Back6)
        FRM_TS_Select.Controls.Add(SE_Back1)
        FRM_TS_Select.Controls.Add(SE_Back2)
        FRM_TS_Select.Controls.Add(SE_Back3)
        FRM_TS_Select.Controls.Add(SE_Back4)
        FRM_TS_Select.Controls.Add(SE_Back5)
        FRM_TS_Select.Controls.Add(Back_Buy)
        FRM_TS_Select.Controls.Add(Back_Sell)
        FRM_TS_Select.Controls.Add(TS_Star5)
        FRM_TS_Select.Controls.Add(TS_Star6)
        FRM_TS_Select.Controls.Add(TS_Star4)
        FRM_TS_Select.Controls.Add(TS_Star7)
        FRM_TS_Select.Controls.Add(TS_Star3)
        FRM_TS_Select.Controls.Add(TS_Star8)
        FRM_TS_Select.Controls.Add(TS_Star2)
        FRM_TS_Select.Controls.Add(TS_Star9)
        FRM_TS_Select.Controls.Add(TS_Star1)
        FRM_TS_Select.Controls.Add(TS_Star10)
        FRM_TS_Select.Controls.Add(TS_Highlight)
        FRM_TS_Select.Controls.Add(Back_Stations)
        FRM_TS_Select.Controls.Add(Value_MarketCount)
        '
        'FRM_TS_Select
        '
        FRM_TS_Select.Font = New Font("Sintony", 9.749999!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        FRM_TS_Select.ForeColor = Color.White
        FRM_TS_Select.Location = New Point(15, 180)
        FRM_TS_Select.Margin = New Padding(4, 5, 4, 5)
        FRM_TS_Select.Name = "FRM_TS_Select"
        FRM_TS_Select.Size = New Size(2369, 1088)
        FRM_TS_Select.TabIndex = 1478
        '
        'Sort_SDistStar_Icon
        '
        Sort_SDistStar_Icon.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Sort_SDistStar_Icon.Font = New Font("Wingdings 3", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(2))
        Sort_SDistStar_Icon.ForeColor = Color.Black
        Sort_SDistStar_Icon.Location = New Point(1606, 75)
        Sort_SDistStar_Icon.Margin = New Padding(6, 0, 6, 0)
        Sort_SDistStar_Icon.Name = "Sort_SDistStar_Icon"
        Sort_SDistStar_Icon.Size = New Size(30, 28)
        Sort_SDistStar_Icon.TabIndex = 1569
        Sort_SDistStar_Icon.Text = "q"
        Sort_SDistStar_Icon.TextAlign = ContentAlignment.MiddleCenter
        '
        'Sort_SDistStar
        '
        Sort_SDistStar.BackColor = Color.Black
        Sort_SDistStar.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Sort_SDistStar.ForeColor = Color.White
        Sort_SDistStar.Location = New Point(1508, 74)
        Sort_SDistStar.Margin = New Padding(6, 0, 6, 0)
        Sort_SDistStar.Name = "Sort_SDistStar"
        Sort_SDistStar.Size = New Size(129, 31)
        Sort_SDistStar.TabIndex = 1568
        Sort_SDistStar.Text = "DISTANCE"
        Sort_SDistStar.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_SDistStar1
        '
        TS_SDistStar1.AutoEllipsis = True
        TS_SDistStar1.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_SDistStar1.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_SDistStar1.ForeColor = Color.White
        TS_SDistStar1.Location = New Point(1508, 118)
        TS_SDistStar1.Margin = New Padding(6, 0, 6, 0)
        TS_SDistStar1.Name = "TS_SDistStar1"
        TS_SDistStar1.Size = New Size(129, 31)
        TS_SDistStar1.TabIndex = 1558
        TS_SDistStar1.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_SDistStar2
        '
        TS_SDistStar2.AutoEllipsis = True
        TS_SDistStar2.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_SDistStar2.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_SDistStar2.ForeColor = Color.White
        TS_SDistStar2.Location = New Point(1508, 165)
        TS_SDistStar2.Margin = New Padding(6, 0, 6, 0)
        TS_SDistStar2.Name = "TS_SDistStar2"
        TS_SDistStar2.Size = New Size(129, 31)
        TS_SDistStar2.TabIndex = 1559
        TS_SDistStar2.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_SDistStar3
        '
        TS_SDistStar3.AutoEllipsis = True
        TS_SDistStar3.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_SDistStar3.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_SDistStar3.ForeColor = Color.White
        TS_SDistStar3.Location = New Point(1508, 211)
        TS_SDistStar3.Margin = New Padding(6, 0, 6, 0)
        TS_SDistStar3.Name = "TS_SDistStar3"
        TS_SDistStar3.Size = New Size(129, 31)
        TS_SDistStar3.TabIndex = 1560
        TS_SDistStar3.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_SDistStar4
        '
        TS_SDistStar4.AutoEllipsis = True
        TS_SDistStar4.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_SDistStar4.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_SDistStar4.ForeColor = Color.White
        TS_SDistStar4.Location = New Point(1508, 257)
        TS_SDistStar4.Margin = New Padding(6, 0, 6, 0)
        TS_SDistStar4.Name = "TS_SDistStar4"
        TS_SDistStar4.Size = New Size(129, 31)
        TS_SDistStar4.TabIndex = 1561
        TS_SDistStar4.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_SDistStar10
        '
        TS_SDistStar10.AutoEllipsis = True
        TS_SDistStar10.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_SDistStar10.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_SDistStar10.ForeColor = Color.White
        TS_SDistStar10.Location = New Point(1508, 534)
        TS_SDistStar10.Margin = New Padding(6, 0, 6, 0)
        TS_SDistStar10.Name = "TS_SDistStar10"
        TS_SDistStar10.Size = New Size(129, 31)
        TS_SDistStar10.TabIndex = 1567
        TS_SDistStar10.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_SDistStar5
        '
        TS_SDistStar5.AutoEllipsis = True
        TS_SDistStar5.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_SDistStar5.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_SDistStar5.ForeColor = Color.White
        TS_SDistStar5.Location = New Point(1508, 303)
        TS_SDistStar5.Margin = New Padding(6, 0, 6, 0)
        TS_SDistStar5.Name = "TS_SDistStar5"
        TS_SDistStar5.Size = New Size(129, 31)
        TS_SDistStar5.TabIndex = 1562
        TS_SDistStar5.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_SDistStar9
        '
        TS_SDistStar9.AutoEllipsis = True
        TS_SDistStar9.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_SDistStar9.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_SDistStar9.ForeColor = Color.White
        TS_SDistStar9.Location = New Point(1508, 488)
        TS_SDistStar9.Margin = New Padding(6, 0, 6, 0)
        TS_SDistStar9.Name = "TS_SDistStar9"
        TS_SDistStar9.Size = New Size(129, 31)
        TS_SDistStar9.TabIndex = 1566
        TS_SDistStar9.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_SDistStar6
        '
        TS_SDistStar6.AutoEllipsis = True
        TS_SDistStar6.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_SDistStar6.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_SDistStar6.ForeColor = Color.White
        TS_SDistStar6.Location = New Point(1508, 349)
        TS_SDistStar6.Margin = New Padding(6, 0, 6, 0)
        TS_SDistStar6.Name = "TS_SDistStar6"
        TS_SDistStar6.Size = New Size(129, 31)
        TS_SDistStar6.TabIndex = 1563
        TS_SDistStar6.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_SDistStar8
        '
        TS_SDistStar8.AutoEllipsis = True
        TS_SDistStar8.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_SDistStar8.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_SDistStar8.ForeColor = Color.White
        TS_SDistStar8.Location = New Point(1508, 442)
        TS_SDistStar8.Margin = New Padding(6, 0, 6, 0)
        TS_SDistStar8.Name = "TS_SDistStar8"
        TS_SDistStar8.Size = New Size(129, 31)
        TS_SDistStar8.TabIndex = 1565
        TS_SDistStar8.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_SDistStar7
        '
        TS_SDistStar7.AutoEllipsis = True
        TS_SDistStar7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_SDistStar7.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_SDistStar7.ForeColor = Color.White
        TS_SDistStar7.Location = New Point(1508, 395)
        TS_SDistStar7.Margin = New Padding(6, 0, 6, 0)
        TS_SDistStar7.Name = "TS_SDistStar7"
        TS_SDistStar7.Size = New Size(129, 31)
        TS_SDistStar7.TabIndex = 1564
        TS_SDistStar7.TextAlign = ContentAlignment.MiddleCenter
        '
        'WaitForSellGoodsCalc
        '
        WaitForSellGoodsCalc.BackColor = Color.Black
        WaitForSellGoodsCalc.Image = My.Resources.Resources.Work_indicator
        WaitForSellGoodsCalc.Location = New Point(1024, 665)
        WaitForSellGoodsCalc.Margin = New Padding(4, 5, 4, 5)
        WaitForSellGoodsCalc.Name = "WaitForSellGoodsCalc"
        WaitForSellGoodsCalc.Size = New Size(40, 40)
        WaitForSellGoodsCalc.SizeMode = PictureBoxSizeMode.Zoom
        WaitForSellGoodsCalc.TabIndex = 1557
        WaitForSellGoodsCalc.TabStop = False
        '
        'Sort_Profit_Icon
        '
        Sort_Profit_Icon.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Sort_Profit_Icon.Font = New Font("Wingdings 3", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(2))
        Sort_Profit_Icon.ForeColor = Color.Black
        Sort_Profit_Icon.Location = New Point(2020, 75)
        Sort_Profit_Icon.Margin = New Padding(6, 0, 6, 0)
        Sort_Profit_Icon.Name = "Sort_Profit_Icon"
        Sort_Profit_Icon.Size = New Size(30, 28)
        Sort_Profit_Icon.TabIndex = 1556
        Sort_Profit_Icon.Text = "q"
        Sort_Profit_Icon.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Profit10
        '
        TS_Profit10.AutoEllipsis = True
        TS_Profit10.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_Profit10.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_Profit10.ForeColor = Color.White
        TS_Profit10.Location = New Point(1922, 534)
        TS_Profit10.Margin = New Padding(6, 0, 6, 0)
        TS_Profit10.Name = "TS_Profit10"
        TS_Profit10.Size = New Size(129, 31)
        TS_Profit10.TabIndex = 1555
        TS_Profit10.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Profit9
        '
        TS_Profit9.AutoEllipsis = True
        TS_Profit9.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_Profit9.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_Profit9.ForeColor = Color.White
        TS_Profit9.Location = New Point(1922, 488)
        TS_Profit9.Margin = New Padding(6, 0, 6, 0)
        TS_Profit9.Name = "TS_Profit9"
        TS_Profit9.Size = New Size(129, 31)
        TS_Profit9.TabIndex = 1554
        TS_Profit9.TextAlign = ContentAlignment.MiddleCenter
        '
        'Sort_Profit
        '
        Sort_Profit.BackColor = Color.Black
        Sort_Profit.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Sort_Profit.ForeColor = Color.White
        Sort_Profit.Location = New Point(1922, 74)
        Sort_Profit.Margin = New Padding(6, 0, 6, 0)
        Sort_Profit.Name = "Sort_Profit"
        Sort_Profit.Size = New Size(129, 31)
        Sort_Profit.TabIndex = 1545
        Sort_Profit.Text = "PROFIT"
        Sort_Profit.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Profit8
        '
        TS_Profit8.AutoEllipsis = True
        TS_Profit8.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_Profit8.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_Profit8.ForeColor = Color.White
        TS_Profit8.Location = New Point(1922, 442)
        TS_Profit8.Margin = New Padding(6, 0, 6, 0)
        TS_Profit8.Name = "TS_Profit8"
        TS_Profit8.Size = New Size(129, 31)
        TS_Profit8.TabIndex = 1553
        TS_Profit8.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Profit1
        '
        TS_Profit1.AutoEllipsis = True
        TS_Profit1.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_Profit1.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_Profit1.ForeColor = Color.White
        TS_Profit1.Location = New Point(1922, 118)
        TS_Profit1.Margin = New Padding(6, 0, 6, 0)
        TS_Profit1.Name = "TS_Profit1"
        TS_Profit1.Size = New Size(129, 31)
        TS_Profit1.TabIndex = 1546
        TS_Profit1.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Profit7
        '
        TS_Profit7.AutoEllipsis = True
        TS_Profit7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_Profit7.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_Profit7.ForeColor = Color.White
        TS_Profit7.Location = New Point(1922, 395)
        TS_Profit7.Margin = New Padding(6, 0, 6, 0)
        TS_Profit7.Name = "TS_Profit7"
        TS_Profit7.Size = New Size(129, 31)
        TS_Profit7.TabIndex = 1552
        TS_Profit7.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Profit2
        '
        TS_Profit2.AutoEllipsis = True
        TS_Profit2.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_Profit2.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_Profit2.ForeColor = Color.White
        TS_Profit2.Location = New Point(1922, 165)
        TS_Profit2.Margin = New Padding(6, 0, 6, 0)
        TS_Profit2.Name = "TS_Profit2"
        TS_Profit2.Size = New Size(129, 31)
        TS_Profit2.TabIndex = 1547
        TS_Profit2.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Profit6
        '
        TS_Profit6.AutoEllipsis = True
        TS_Profit6.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_Profit6.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_Profit6.ForeColor = Color.White
        TS_Profit6.Location = New Point(1922, 349)
        TS_Profit6.Margin = New Padding(6, 0, 6, 0)
        TS_Profit6.Name = "TS_Profit6"
        TS_Profit6.Size = New Size(129, 31)
        TS_Profit6.TabIndex = 1551
        TS_Profit6.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Profit3
        '
        TS_Profit3.AutoEllipsis = True
        TS_Profit3.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_Profit3.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_Profit3.ForeColor = Color.White
        TS_Profit3.Location = New Point(1922, 211)
        TS_Profit3.Margin = New Padding(6, 0, 6, 0)
        TS_Profit3.Name = "TS_Profit3"
        TS_Profit3.Size = New Size(129, 31)
        TS_Profit3.TabIndex = 1548
        TS_Profit3.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Profit5
        '
        TS_Profit5.AutoEllipsis = True
        TS_Profit5.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_Profit5.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_Profit5.ForeColor = Color.White
        TS_Profit5.Location = New Point(1922, 303)
        TS_Profit5.Margin = New Padding(6, 0, 6, 0)
        TS_Profit5.Name = "TS_Profit5"
        TS_Profit5.Size = New Size(129, 31)
        TS_Profit5.TabIndex = 1550
        TS_Profit5.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Profit4
        '
        TS_Profit4.AutoEllipsis = True
        TS_Profit4.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        TS_Profit4.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TS_Profit4.ForeColor = Color.White
        TS_Profit4.Location = New Point(1922, 257)
        TS_Profit4.Margin = New Padding(6, 0, 6, 0)
        TS_Profit4.Name = "TS_Profit4"
        TS_Profit4.Size = New Size(129, 31)
        TS_Profit4.TabIndex = 1549
        TS_Profit4.TextAlign = ContentAlignment.MiddleCenter
        '
        'SE_Profit7
        '
        SE_Profit7.AutoEllipsis = True
        SE_Profit7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Profit7.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Profit7.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Profit7.Location = New Point(2031, 945)
        SE_Profit7.Margin = New Padding(6, 0, 6, 0)
        SE_Profit7.Name = "SE_Profit7"
        SE_Profit7.Size = New Size(120, 31)
        SE_Profit7.TabIndex = 1544
        SE_Profit7.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Markets7
        '
        SE_Markets7.AutoEllipsis = True
        SE_Markets7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Markets7.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Markets7.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Markets7.Location = New Point(1899, 945)
        SE_Markets7.Margin = New Padding(6, 0, 6, 0)
        SE_Markets7.Name = "SE_Markets7"
        SE_Markets7.Size = New Size(120, 31)
        SE_Markets7.TabIndex = 1543
        SE_Markets7.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Avg7
        '
        SE_Avg7.AutoEllipsis = True
        SE_Avg7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Avg7.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Avg7.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Avg7.Location = New Point(1635, 945)
        SE_Avg7.Margin = New Padding(6, 0, 6, 0)
        SE_Avg7.Name = "SE_Avg7"
        SE_Avg7.Size = New Size(120, 31)
        SE_Avg7.TabIndex = 1542
        SE_Avg7.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Select7
        '
        SE_Select7.BackColor = Color.Black
        SE_Select7.BorderStyle = BorderStyle.FixedSingle
        SE_Select7.Font = New Font("Wingdings", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(2))
        SE_Select7.ForeColor = Color.White
        SE_Select7.Location = New Point(1100, 945)
        SE_Select7.Margin = New Padding(6, 0, 6, 0)
        SE_Select7.Name = "SE_Select7"
        SE_Select7.Size = New Size(36, 30)
        SE_Select7.TabIndex = 1537
        SE_Select7.Text = "ü"
        SE_Select7.TextAlign = ContentAlignment.MiddleCenter
        '
        'SE_Stock7
        '
        SE_Stock7.AutoEllipsis = True
        SE_Stock7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Stock7.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Stock7.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Stock7.Location = New Point(2163, 945)
        SE_Stock7.Margin = New Padding(6, 0, 6, 0)
        SE_Stock7.Name = "SE_Stock7"
        SE_Stock7.Size = New Size(135, 31)
        SE_Stock7.TabIndex = 1538
        SE_Stock7.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Balance7
        '
        SE_Balance7.AutoEllipsis = True
        SE_Balance7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Balance7.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Balance7.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Balance7.Location = New Point(1767, 945)
        SE_Balance7.Margin = New Padding(6, 0, 6, 0)
        SE_Balance7.Name = "SE_Balance7"
        SE_Balance7.Size = New Size(120, 31)
        SE_Balance7.TabIndex = 1541
        SE_Balance7.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Price7
        '
        SE_Price7.AutoEllipsis = True
        SE_Price7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Price7.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Price7.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Price7.Location = New Point(1503, 945)
        SE_Price7.Margin = New Padding(6, 0, 6, 0)
        SE_Price7.Name = "SE_Price7"
        SE_Price7.Size = New Size(120, 31)
        SE_Price7.TabIndex = 1539
        SE_Price7.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Back7
        '
        SE_Back7.AutoEllipsis = True
        SE_Back7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Back7.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Back7.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Back7.Location = New Point(1144, 945)
        SE_Back7.Margin = New Padding(6, 0, 6, 0)
        SE_Back7.Name = "SE_Back7"
        SE_Back7.Size = New Size(1154, 31)
        SE_Back7.TabIndex = 1540
        SE_Back7.TextAlign = ContentAlignment.MiddleLeft
        '
        'SI_Avg7
        '
        SI_Avg7.AutoEllipsis = True
        SI_Avg7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SI_Avg7.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SI_Avg7.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SI_Avg7.Location = New Point(584, 945)
        SI_Avg7.Margin = New Padding(6, 0, 6, 0)
        SI_Avg7.Name = "SI_Avg7"
        SI_Avg7.Size = New Size(135, 31)
        SI_Avg7.TabIndex = 1536
        SI_Avg7.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Stock7
        '
        SI_Stock7.AutoEllipsis = True
        SI_Stock7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SI_Stock7.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SI_Stock7.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SI_Stock7.Location = New Point(878, 945)
        SI_Stock7.Margin = New Padding(6, 0, 6, 0)
        SI_Stock7.Name = "SI_Stock7"
        SI_Stock7.Size = New Size(135, 31)
        SI_Stock7.TabIndex = 1532
        SI_Stock7.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Balance7
        '
        SI_Balance7.AutoEllipsis = True
        SI_Balance7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SI_Balance7.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SI_Balance7.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SI_Balance7.Location = New Point(730, 945)
        SI_Balance7.Margin = New Padding(6, 0, 6, 0)
        SI_Balance7.Name = "SI_Balance7"
        SI_Balance7.Size = New Size(135, 31)
        SI_Balance7.TabIndex = 1535
        SI_Balance7.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Price7
        '
        SI_Price7.AutoEllipsis = True
        SI_Price7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SI_Price7.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SI_Price7.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SI_Price7.Location = New Point(436, 945)
        SI_Price7.Margin = New Padding(6, 0, 6, 0)
        SI_Price7.Name = "SI_Price7"
        SI_Price7.Size = New Size(135, 31)
        SI_Price7.TabIndex = 1533
        SI_Price7.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Select7
        '
        SI_Select7.BackColor = Color.Black
        SI_Select7.BorderStyle = BorderStyle.FixedSingle
        SI_Select7.Font = New Font("Wingdings", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(2))
        SI_Select7.ForeColor = Color.White
        SI_Select7.Location = New Point(18, 945)
        SI_Select7.Margin = New Padding(6, 0, 6, 0)
        SI_Select7.Name = "SI_Select7"
        SI_Select7.Size = New Size(36, 30)
        SI_Select7.TabIndex = 1531
        SI_Select7.Text = "ü"
        SI_Select7.TextAlign = ContentAlignment.MiddleCenter
        '
        'SI_Back7
        '
        SI_Back7.AutoEllipsis = True
        SI_Back7.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SI_Back7.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SI_Back7.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SI_Back7.Location = New Point(63, 945)
        SI_Back7.Margin = New Padding(6, 0, 6, 0)
        SI_Back7.Name = "SI_Back7"
        SI_Back7.Size = New Size(950, 31)
        SI_Back7.TabIndex = 1534
        SI_Back7.TextAlign = ContentAlignment.MiddleLeft
        '
        'WaitForBuyGoodsCalc
        '
        WaitForBuyGoodsCalc.BackColor = Color.Black
        WaitForBuyGoodsCalc.Image = My.Resources.Resources.Work_indicator
        WaitForBuyGoodsCalc.Location = New Point(2310, 665)
        WaitForBuyGoodsCalc.Margin = New Padding(4, 5, 4, 5)
        WaitForBuyGoodsCalc.Name = "WaitForBuyGoodsCalc"
        WaitForBuyGoodsCalc.Size = New Size(40, 40)
        WaitForBuyGoodsCalc.SizeMode = PictureBoxSizeMode.Zoom
        WaitForBuyGoodsCalc.TabIndex = 1530
        WaitForBuyGoodsCalc.TabStop = False
        '
        'SE_Profit6
        '
        SE_Profit6.AutoEllipsis = True
        SE_Profit6.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Profit6.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Profit6.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Profit6.Location = New Point(2031, 906)
        SE_Profit6.Margin = New Padding(6, 0, 6, 0)
        SE_Profit6.Name = "SE_Profit6"
        SE_Profit6.Size = New Size(120, 31)
        SE_Profit6.TabIndex = 1529
        SE_Profit6.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Profit5
        '
        SE_Profit5.AutoEllipsis = True
        SE_Profit5.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Profit5.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Profit5.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Profit5.Location = New Point(2031, 868)
        SE_Profit5.Margin = New Padding(6, 0, 6, 0)
        SE_Profit5.Name = "SE_Profit5"
        SE_Profit5.Size = New Size(120, 31)
        SE_Profit5.TabIndex = 1528
        SE_Profit5.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Profit4
        '
        SE_Profit4.AutoEllipsis = True
        SE_Profit4.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Profit4.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Profit4.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Profit4.Location = New Point(2031, 829)
        SE_Profit4.Margin = New Padding(6, 0, 6, 0)
        SE_Profit4.Name = "SE_Profit4"
        SE_Profit4.Size = New Size(120, 31)
        SE_Profit4.TabIndex = 1527
        SE_Profit4.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Profit3
        '
        SE_Profit3.AutoEllipsis = True
        SE_Profit3.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Profit3.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Profit3.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Profit3.Location = New Point(2031, 791)
        SE_Profit3.Margin = New Padding(6, 0, 6, 0)
        SE_Profit3.Name = "SE_Profit3"
        SE_Profit3.Size = New Size(120, 31)
        SE_Profit3.TabIndex = 1526
        SE_Profit3.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Profit2
        '
        SE_Profit2.AutoEllipsis = True
        SE_Profit2.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Profit2.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Profit2.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Profit2.Location = New Point(2031, 752)
        SE_Profit2.Margin = New Padding(6, 0, 6, 0)
        SE_Profit2.Name = "SE_Profit2"
        SE_Profit2.Size = New Size(120, 31)
        SE_Profit2.TabIndex = 1525
        SE_Profit2.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Profit1
        '
        SE_Profit1.AutoEllipsis = True
        SE_Profit1.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Profit1.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Profit1.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Profit1.Location = New Point(2031, 714)
        SE_Profit1.Margin = New Padding(6, 0, 6, 0)
        SE_Profit1.Name = "SE_Profit1"
        SE_Profit1.Size = New Size(120, 31)
        SE_Profit1.TabIndex = 1524
        SE_Profit1.TextAlign = ContentAlignment.MiddleRight
        '
        'TXT_FProfit
        '
        TXT_FProfit.AutoEllipsis = True
        TXT_FProfit.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        TXT_FProfit.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_FProfit.ForeColor = Color.Black
        TXT_FProfit.Location = New Point(2031, 669)
        TXT_FProfit.Margin = New Padding(6, 0, 6, 0)
        TXT_FProfit.Name = "TXT_FProfit"
        TXT_FProfit.Size = New Size(120, 31)
        TXT_FProfit.TabIndex = 1523
        TXT_FProfit.Text = "PROFIT"
        TXT_FProfit.TextAlign = ContentAlignment.MiddleCenter
        '
        'SE_Markets6
        '
        SE_Markets6.AutoEllipsis = True
        SE_Markets6.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Markets6.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Markets6.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Markets6.Location = New Point(1899, 906)
        SE_Markets6.Margin = New Padding(6, 0, 6, 0)
        SE_Markets6.Name = "SE_Markets6"
        SE_Markets6.Size = New Size(120, 31)
        SE_Markets6.TabIndex = 1522
        SE_Markets6.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Markets5
        '
        SE_Markets5.AutoEllipsis = True
        SE_Markets5.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Markets5.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Markets5.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Markets5.Location = New Point(1899, 868)
        SE_Markets5.Margin = New Padding(6, 0, 6, 0)
        SE_Markets5.Name = "SE_Markets5"
        SE_Markets5.Size = New Size(120, 31)
        SE_Markets5.TabIndex = 1521
        SE_Markets5.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Markets4
        '
        SE_Markets4.AutoEllipsis = True
        SE_Markets4.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Markets4.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Markets4.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Markets4.Location = New Point(1899, 829)
        SE_Markets4.Margin = New Padding(6, 0, 6, 0)
        SE_Markets4.Name = "SE_Markets4"
        SE_Markets4.Size = New Size(120, 31)
        SE_Markets4.TabIndex = 1520
        SE_Markets4.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Markets3
        '
        SE_Markets3.AutoEllipsis = True
        SE_Markets3.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Markets3.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Markets3.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Markets3.Location = New Point(1899, 791)
        SE_Markets3.Margin = New Padding(6, 0, 6, 0)
        SE_Markets3.Name = "SE_Markets3"
        SE_Markets3.Size = New Size(120, 31)
        SE_Markets3.TabIndex = 1519
        SE_Markets3.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Markets2
        '
        SE_Markets2.AutoEllipsis = True
        SE_Markets2.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Markets2.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Markets2.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Markets2.Location = New Point(1899, 752)
        SE_Markets2.Margin = New Padding(6, 0, 6, 0)
        SE_Markets2.Name = "SE_Markets2"
        SE_Markets2.Size = New Size(120, 31)
        SE_Markets2.TabIndex = 1518
        SE_Markets2.TextAlign = ContentAlignment.MiddleRight
        '
        'SE_Markets1
        '
        SE_Markets1.AutoEllipsis = True
        SE_Markets1.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Markets1.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Markets1.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Markets1.Location = New Point(1899, 714)
        SE_Markets1.Margin = New Padding(6, 0, 6, 0)
        SE_Markets1.Name = "SE_Markets1"
        SE_Markets1.Size = New Size(120, 31)
        SE_Markets1.TabIndex = 1517
        SE_Markets1.TextAlign = ContentAlignment.MiddleRight
        '
        'TXT_FMarkets
        '
        TXT_FMarkets.AutoEllipsis = True
        TXT_FMarkets.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        TXT_FMarkets.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_FMarkets.ForeColor = Color.Black
        TXT_FMarkets.Location = New Point(1899, 669)
        TXT_FMarkets.Margin = New Padding(6, 0, 6, 0)
        TXT_FMarkets.Name = "TXT_FMarkets"
        TXT_FMarkets.Size = New Size(120, 31)
        TXT_FMarkets.TabIndex = 1516
        TXT_FMarkets.Text = "MARKETS"
        TXT_FMarkets.TextAlign = ContentAlignment.MiddleCenter
        '
        'Sort_EDist_Icon
        '
        Sort_EDist_Icon.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Sort_EDist_Icon.Font = New Font("Wingdings 3", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(2))
        Sort_EDist_Icon.ForeColor = Color.Black
        Sort_EDist_Icon.Location = New Point(1882, 75)
        Sort_EDist_Icon.Margin = New Padding(6, 0, 6, 0)
        Sort_EDist_Icon.Name = "Sort_EDist_Icon"
        Sort_EDist_Icon.Size = New Size(30, 28)
        Sort_EDist_Icon.TabIndex = 1514
        Sort_EDist_Icon.Text = "q"
        Sort_EDist_Icon.TextAlign = ContentAlignment.MiddleCenter
        '
        'BTN_AddStation
        '
        BTN_AddStation.BackColor = Color.Black
        BTN_AddStation.BorderStyle = BorderStyle.FixedSingle
        BTN_AddStation.Font = New Font("Sintony", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_AddStation.ForeColor = Color.White
        BTN_AddStation.Location = New Point(1240, 1008)
        BTN_AddStation.Margin = New Padding(6, 0, 6, 0)
        BTN_AddStation.Name = "BTN_AddStation"
        BTN_AddStation.Size = New Size(350, 37)
        BTN_AddStation.TabIndex = 1513
        BTN_AddStation.Text = "SELECT"
        BTN_AddStation.TextAlign = ContentAlignment.MiddleCenter
        '
        'BTN_CancelStation
        '
        BTN_CancelStation.BackColor = Color.Black
        BTN_CancelStation.BorderStyle = BorderStyle.FixedSingle
        BTN_CancelStation.Font = New Font("Sintony", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BTN_CancelStation.ForeColor = Color.White
        BTN_CancelStation.Location = New Point(788, 1008)
        BTN_CancelStation.Margin = New Padding(6, 0, 6, 0)
        BTN_CancelStation.Name = "BTN_CancelStation"
        BTN_CancelStation.Size = New Size(350, 37)
        BTN_CancelStation.TabIndex = 1512
        BTN_CancelStation.Text = "CANCEL"
        BTN_CancelStation.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Label1.AutoEllipsis = True
        Label1.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label1.Font = New Font("Sintony", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label1.ForeColor = Color.Black
        Label1.ImageAlign = ContentAlignment.MiddleLeft
        Label1.Location = New Point(18, 105)
        Label1.Margin = New Padding(6, 0, 6, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(2290, 2)
        Label1.TabIndex = 1509
        Label1.TextAlign = ContentAlignment.MiddleLeft
        '
        'SE_Avg6
        '
        SE_Avg6.AutoEllipsis = True
        SE_Avg6.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))
        SE_Avg6.Font = New Font("Sintony", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SE_Avg6.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        SE_Avg6.Location = New Point(1635, 906)
        SE_Avg6.Margin = New Padding(6, 0, 6, 0)
        SE_Avg6.Name = "SE_Avg6"
        SE_Avg6.Size = New Size(120, 31)
        SE_Avg6.TabIndex = 1071
        SE_Avg6.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Avg6
        '
        SI_Avg6.AutoEllipsis = True
        SI_Avg6.BackColor = Color.FromArgb(CByte(64), CByte(32), CByte(16))

    End Sub

End Class
