Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.TXT_BuyStock.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BuyStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BuyStock.Location = New System.Drawing.Point(22, 414)
        Me.TXT_BuyStock.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_BuyStock.Name = "TXT_BuyStock"
        Me.TXT_BuyStock.Size = New System.Drawing.Size(458, 28)
        Me.TXT_BuyStock.TabIndex = 2252
        Me.TXT_BuyStock.Text = "MINIMUM BUY STOCK"
        Me.TXT_BuyStock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Filter
        '
        Me.BTN_Filter.BackColor = System.Drawing.Color.Black
        Me.BTN_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Filter.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Filter.ForeColor = System.Drawing.Color.White
        Me.BTN_Filter.Location = New System.Drawing.Point(2034, 51)
        Me.BTN_Filter.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Filter.Name = "BTN_Filter"
        Me.BTN_Filter.Size = New System.Drawing.Size(350, 37)
        Me.BTN_Filter.TabIndex = 1468
        Me.BTN_Filter.Text = "STATION FILTER"
        Me.BTN_Filter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Options_Border
        '
        Me.Options_Border.BackColor = System.Drawing.Color.Black
        Me.Options_Border.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Options_Border.ForeColor = System.Drawing.Color.Black
        Me.Options_Border.Location = New System.Drawing.Point(0, 29)
        Me.Options_Border.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Options_Border.Name = "Options_Border"
        Me.Options_Border.Size = New System.Drawing.Size(2400, 1255)
        Me.Options_Border.TabIndex = 894
        '
        'Panel_Values
        '
        Me.Panel_Values.BackColor = System.Drawing.Color.Black
        Me.Panel_Values.Controls.Add(Me.Label_StationFaction)
        Me.Panel_Values.Controls.Add(Me.VDiv2)
        Me.Panel_Values.Controls.Add(Me.VDiv1)
        Me.Panel_Values.Controls.Add(Me.HDiv6)
        Me.Panel_Values.Controls.Add(Me.HDiv5)
        Me.Panel_Values.Controls.Add(Me.Label_ProfitTotal)
        Me.Panel_Values.Controls.Add(Me.HDiv4)
        Me.Panel_Values.Controls.Add(Me.Label_DistEnd)
        Me.Panel_Values.Controls.Add(Me.Label_CSProfit)
        Me.Panel_Values.Controls.Add(Me.Label_CSPrice)
        Me.Panel_Values.Controls.Add(Me.Label_StationEco)
        Me.Panel_Values.Controls.Add(Me.Label_StationAllegiance)
        Me.Panel_Values.Controls.Add(Me.Label_ListControl)
        Me.Panel_Values.Controls.Add(Me.Label_StationType)
        Me.Panel_Values.Controls.Add(Me.Label_SystemSecurity)
        Me.Panel_Values.Controls.Add(Me.Label_TravelTime)
        Me.Panel_Values.Controls.Add(Me.Label_DataAge)
        Me.Panel_Values.Controls.Add(Me.Label_CSell)
        Me.Panel_Values.Controls.Add(Me.Label_StationDistance)
        Me.Panel_Values.Controls.Add(Me.Label_JumpDistance)
        Me.Panel_Values.Controls.Add(Me.Label_StarName)
        Me.Panel_Values.Controls.Add(Me.Label_StationName)
        Me.Panel_Values.Controls.Add(Me.Label_Order)
        Me.Panel_Values.Controls.Add(Me.Label_CBuy)
        Me.Panel_Values.Controls.Add(Me.Label_CBPrice)
        Me.Panel_Values.Controls.Add(Me.Label_CBDiscount)
        Me.Panel_Values.Controls.Add(Me.HDiv1)
        Me.Panel_Values.Controls.Add(Me.HDiv3)
        Me.Panel_Values.Controls.Add(Me.HDiv2)
        Me.Panel_Values.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Values.ForeColor = System.Drawing.Color.White
        Me.Panel_Values.Location = New System.Drawing.Point(16, 262)
        Me.Panel_Values.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_Values.Name = "Panel_Values"
        Me.Panel_Values.Size = New System.Drawing.Size(298, 985)
        Me.Panel_Values.TabIndex = 1469
        '
        'Label_StationFaction
        '
        Me.Label_StationFaction.BackColor = System.Drawing.Color.Black
        Me.Label_StationFaction.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_StationFaction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_StationFaction.Location = New System.Drawing.Point(0, 548)
        Me.Label_StationFaction.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_StationFaction.Name = "Label_StationFaction"
        Me.Label_StationFaction.Size = New System.Drawing.Size(300, 46)
        Me.Label_StationFaction.TabIndex = 1496
        Me.Label_StationFaction.Text = "CONTROLLING FACTION"
        Me.Label_StationFaction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv2
        '
        Me.VDiv2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv2.Location = New System.Drawing.Point(148, 834)
        Me.VDiv2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv2.Name = "VDiv2"
        Me.VDiv2.Size = New System.Drawing.Size(3, 34)
        Me.VDiv2.TabIndex = 1495
        Me.VDiv2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv1
        '
        Me.VDiv1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv1.Location = New System.Drawing.Point(148, 742)
        Me.VDiv1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv1.Name = "VDiv1"
        Me.VDiv1.Size = New System.Drawing.Size(3, 34)
        Me.VDiv1.TabIndex = 1494
        Me.VDiv1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv6
        '
        Me.HDiv6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv6.Location = New System.Drawing.Point(0, 923)
        Me.HDiv6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv6.Name = "HDiv6"
        Me.HDiv6.Size = New System.Drawing.Size(300, 3)
        Me.HDiv6.TabIndex = 1493
        Me.HDiv6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv5
        '
        Me.HDiv5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv5.Location = New System.Drawing.Point(0, 874)
        Me.HDiv5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv5.Name = "HDiv5"
        Me.HDiv5.Size = New System.Drawing.Size(300, 3)
        Me.HDiv5.TabIndex = 1492
        Me.HDiv5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ProfitTotal
        '
        Me.Label_ProfitTotal.BackColor = System.Drawing.Color.Black
        Me.Label_ProfitTotal.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ProfitTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_ProfitTotal.Location = New System.Drawing.Point(0, 877)
        Me.Label_ProfitTotal.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_ProfitTotal.Name = "Label_ProfitTotal"
        Me.Label_ProfitTotal.Size = New System.Drawing.Size(300, 46)
        Me.Label_ProfitTotal.TabIndex = 1477
        Me.Label_ProfitTotal.Text = "TOTAL PROFIT"
        Me.Label_ProfitTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv4
        '
        Me.HDiv4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv4.Location = New System.Drawing.Point(0, 686)
        Me.HDiv4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv4.Name = "HDiv4"
        Me.HDiv4.Size = New System.Drawing.Size(300, 3)
        Me.HDiv4.TabIndex = 1491
        Me.HDiv4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_DistEnd
        '
        Me.Label_DistEnd.BackColor = System.Drawing.Color.Black
        Me.Label_DistEnd.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_DistEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_DistEnd.Location = New System.Drawing.Point(0, 360)
        Me.Label_DistEnd.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_DistEnd.Name = "Label_DistEnd"
        Me.Label_DistEnd.Size = New System.Drawing.Size(300, 46)
        Me.Label_DistEnd.TabIndex = 1478
        Me.Label_DistEnd.Text = "DISTANCE TO DESTINATION"
        Me.Label_DistEnd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_CSProfit
        '
        Me.Label_CSProfit.BackColor = System.Drawing.Color.Black
        Me.Label_CSProfit.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CSProfit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_CSProfit.Location = New System.Drawing.Point(153, 828)
        Me.Label_CSProfit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_CSProfit.Name = "Label_CSProfit"
        Me.Label_CSProfit.Size = New System.Drawing.Size(147, 46)
        Me.Label_CSProfit.TabIndex = 1474
        Me.Label_CSProfit.Text = "PROFIT"
        Me.Label_CSProfit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_CSPrice
        '
        Me.Label_CSPrice.BackColor = System.Drawing.Color.Black
        Me.Label_CSPrice.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CSPrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_CSPrice.Location = New System.Drawing.Point(0, 828)
        Me.Label_CSPrice.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_CSPrice.Name = "Label_CSPrice"
        Me.Label_CSPrice.Size = New System.Drawing.Size(147, 46)
        Me.Label_CSPrice.TabIndex = 1473
        Me.Label_CSPrice.Text = "PRICE"
        Me.Label_CSPrice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_StationEco
        '
        Me.Label_StationEco.BackColor = System.Drawing.Color.Black
        Me.Label_StationEco.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_StationEco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_StationEco.Location = New System.Drawing.Point(0, 594)
        Me.Label_StationEco.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_StationEco.Name = "Label_StationEco"
        Me.Label_StationEco.Size = New System.Drawing.Size(300, 46)
        Me.Label_StationEco.TabIndex = 924
        Me.Label_StationEco.Text = "ECONOMY"
        Me.Label_StationEco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_StationAllegiance
        '
        Me.Label_StationAllegiance.BackColor = System.Drawing.Color.Black
        Me.Label_StationAllegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_StationAllegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_StationAllegiance.Location = New System.Drawing.Point(0, 502)
        Me.Label_StationAllegiance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_StationAllegiance.Name = "Label_StationAllegiance"
        Me.Label_StationAllegiance.Size = New System.Drawing.Size(300, 46)
        Me.Label_StationAllegiance.TabIndex = 923
        Me.Label_StationAllegiance.Text = "ALLEGIANCE"
        Me.Label_StationAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ListControl
        '
        Me.Label_ListControl.BackColor = System.Drawing.Color.Black
        Me.Label_ListControl.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ListControl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_ListControl.Location = New System.Drawing.Point(0, 931)
        Me.Label_ListControl.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_ListControl.Name = "Label_ListControl"
        Me.Label_ListControl.Size = New System.Drawing.Size(300, 46)
        Me.Label_ListControl.TabIndex = 922
        Me.Label_ListControl.Text = "CONTROL"
        Me.Label_ListControl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_StationType
        '
        Me.Label_StationType.BackColor = System.Drawing.Color.Black
        Me.Label_StationType.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_StationType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_StationType.Location = New System.Drawing.Point(0, 188)
        Me.Label_StationType.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_StationType.Name = "Label_StationType"
        Me.Label_StationType.Size = New System.Drawing.Size(300, 123)
        Me.Label_StationType.TabIndex = 921
        Me.Label_StationType.Text = "STATION TYPE"
        Me.Label_StationType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_SystemSecurity
        '
        Me.Label_SystemSecurity.BackColor = System.Drawing.Color.Black
        Me.Label_SystemSecurity.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SystemSecurity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_SystemSecurity.Location = New System.Drawing.Point(0, 92)
        Me.Label_SystemSecurity.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_SystemSecurity.Name = "Label_SystemSecurity"
        Me.Label_SystemSecurity.Size = New System.Drawing.Size(300, 46)
        Me.Label_SystemSecurity.TabIndex = 920
        Me.Label_SystemSecurity.Text = "SECURITY STATE"
        Me.Label_SystemSecurity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_TravelTime
        '
        Me.Label_TravelTime.BackColor = System.Drawing.Color.Black
        Me.Label_TravelTime.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TravelTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_TravelTime.Location = New System.Drawing.Point(0, 452)
        Me.Label_TravelTime.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_TravelTime.Name = "Label_TravelTime"
        Me.Label_TravelTime.Size = New System.Drawing.Size(300, 46)
        Me.Label_TravelTime.TabIndex = 919
        Me.Label_TravelTime.Text = "EST. TRAVEL TIME"
        Me.Label_TravelTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_DataAge
        '
        Me.Label_DataAge.BackColor = System.Drawing.Color.Black
        Me.Label_DataAge.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_DataAge.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_DataAge.Location = New System.Drawing.Point(0, 640)
        Me.Label_DataAge.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_DataAge.Name = "Label_DataAge"
        Me.Label_DataAge.Size = New System.Drawing.Size(300, 46)
        Me.Label_DataAge.TabIndex = 918
        Me.Label_DataAge.Text = "COMMODITY DATA AGE"
        Me.Label_DataAge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_CSell
        '
        Me.Label_CSell.BackColor = System.Drawing.Color.Black
        Me.Label_CSell.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CSell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_CSell.Location = New System.Drawing.Point(0, 782)
        Me.Label_CSell.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_CSell.Name = "Label_CSell"
        Me.Label_CSell.Size = New System.Drawing.Size(300, 46)
        Me.Label_CSell.TabIndex = 914
        Me.Label_CSell.Text = "COMMODITY TO SELL"
        Me.Label_CSell.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_StationDistance
        '
        Me.Label_StationDistance.BackColor = System.Drawing.Color.Black
        Me.Label_StationDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_StationDistance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_StationDistance.Location = New System.Drawing.Point(0, 406)
        Me.Label_StationDistance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_StationDistance.Name = "Label_StationDistance"
        Me.Label_StationDistance.Size = New System.Drawing.Size(300, 46)
        Me.Label_StationDistance.TabIndex = 913
        Me.Label_StationDistance.Text = "DISTANCE TO STATION"
        Me.Label_StationDistance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_JumpDistance
        '
        Me.Label_JumpDistance.BackColor = System.Drawing.Color.Black
        Me.Label_JumpDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_JumpDistance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_JumpDistance.Location = New System.Drawing.Point(0, 314)
        Me.Label_JumpDistance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_JumpDistance.Name = "Label_JumpDistance"
        Me.Label_JumpDistance.Size = New System.Drawing.Size(300, 46)
        Me.Label_JumpDistance.TabIndex = 912
        Me.Label_JumpDistance.Text = "DISTANCE TO STAR SYSTEM"
        Me.Label_JumpDistance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_StarName
        '
        Me.Label_StarName.BackColor = System.Drawing.Color.Black
        Me.Label_StarName.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_StarName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_StarName.Location = New System.Drawing.Point(0, 46)
        Me.Label_StarName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_StarName.Name = "Label_StarName"
        Me.Label_StarName.Size = New System.Drawing.Size(300, 46)
        Me.Label_StarName.TabIndex = 911
        Me.Label_StarName.Text = "STAR SYSTEM NAME"
        Me.Label_StarName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_StationName
        '
        Me.Label_StationName.BackColor = System.Drawing.Color.Black
        Me.Label_StationName.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_StationName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_StationName.Location = New System.Drawing.Point(0, 138)
        Me.Label_StationName.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_StationName.Name = "Label_StationName"
        Me.Label_StationName.Size = New System.Drawing.Size(300, 46)
        Me.Label_StationName.TabIndex = 910
        Me.Label_StationName.Text = "STATION NAME"
        Me.Label_StationName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Order
        '
        Me.Label_Order.BackColor = System.Drawing.Color.Black
        Me.Label_Order.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Order.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_Order.Location = New System.Drawing.Point(0, 0)
        Me.Label_Order.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_Order.Name = "Label_Order"
        Me.Label_Order.Size = New System.Drawing.Size(300, 46)
        Me.Label_Order.TabIndex = 909
        Me.Label_Order.Text = "STATION ORDER"
        Me.Label_Order.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_CBuy
        '
        Me.Label_CBuy.BackColor = System.Drawing.Color.Black
        Me.Label_CBuy.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CBuy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_CBuy.Location = New System.Drawing.Point(0, 689)
        Me.Label_CBuy.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_CBuy.Name = "Label_CBuy"
        Me.Label_CBuy.Size = New System.Drawing.Size(300, 46)
        Me.Label_CBuy.TabIndex = 916
        Me.Label_CBuy.Text = "COMMODITY TO BUY"
        Me.Label_CBuy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_CBPrice
        '
        Me.Label_CBPrice.BackColor = System.Drawing.Color.Black
        Me.Label_CBPrice.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CBPrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_CBPrice.Location = New System.Drawing.Point(0, 735)
        Me.Label_CBPrice.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_CBPrice.Name = "Label_CBPrice"
        Me.Label_CBPrice.Size = New System.Drawing.Size(147, 46)
        Me.Label_CBPrice.TabIndex = 1475
        Me.Label_CBPrice.Text = "PRICE"
        Me.Label_CBPrice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_CBDiscount
        '
        Me.Label_CBDiscount.BackColor = System.Drawing.Color.Black
        Me.Label_CBDiscount.Font = New System.Drawing.Font("Sintony", 9.749999!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CBDiscount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_CBDiscount.Location = New System.Drawing.Point(153, 735)
        Me.Label_CBDiscount.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_CBDiscount.Name = "Label_CBDiscount"
        Me.Label_CBDiscount.Size = New System.Drawing.Size(147, 46)
        Me.Label_CBDiscount.TabIndex = 1476
        Me.Label_CBDiscount.Text = "DISCOUNT"
        Me.Label_CBDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv1
        '
        Me.HDiv1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv1.Location = New System.Drawing.Point(0, 185)
        Me.HDiv1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv1.Name = "HDiv1"
        Me.HDiv1.Size = New System.Drawing.Size(300, 3)
        Me.HDiv1.TabIndex = 1488
        Me.HDiv1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv3
        '
        Me.HDiv3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv3.Location = New System.Drawing.Point(0, 498)
        Me.HDiv3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv3.Name = "HDiv3"
        Me.HDiv3.Size = New System.Drawing.Size(300, 3)
        Me.HDiv3.TabIndex = 1490
        Me.HDiv3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv2
        '
        Me.HDiv2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv2.Location = New System.Drawing.Point(0, 311)
        Me.HDiv2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv2.Name = "HDiv2"
        Me.HDiv2.Size = New System.Drawing.Size(300, 3)
        Me.HDiv2.TabIndex = 1489
        Me.HDiv2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TR_Scrollbar
        '
        Me.TR_Scrollbar.LargeChange = 1
        Me.TR_Scrollbar.Location = New System.Drawing.Point(328, 1252)
        Me.TR_Scrollbar.Name = "TR_Scrollbar"
        Me.TR_Scrollbar.Size = New System.Drawing.Size(2056, 15)
        Me.TR_Scrollbar.TabIndex = 1470
        '
        'Station_Panel1
        '
        Me.Station_Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Station_Panel1.Controls.Add(Me.Value_StationFaction1)
        Me.Station_Panel1.Controls.Add(Me.VDiv12)
        Me.Station_Panel1.Controls.Add(Me.VDiv11)
        Me.Station_Panel1.Controls.Add(Me.HDiv16)
        Me.Station_Panel1.Controls.Add(Me.HDiv15)
        Me.Station_Panel1.Controls.Add(Me.HDiv14)
        Me.Station_Panel1.Controls.Add(Me.HDiv11)
        Me.Station_Panel1.Controls.Add(Me.HDiv13)
        Me.Station_Panel1.Controls.Add(Me.HDiv12)
        Me.Station_Panel1.Controls.Add(Me.Value_ProfitTotal1)
        Me.Station_Panel1.Controls.Add(Me.Value_StationAllegiance1)
        Me.Station_Panel1.Controls.Add(Me.Value_CSProfit1)
        Me.Station_Panel1.Controls.Add(Me.Value_StationType1)
        Me.Station_Panel1.Controls.Add(Me.Value_TravelTime1)
        Me.Station_Panel1.Controls.Add(Me.Value_CSPrice1)
        Me.Station_Panel1.Controls.Add(Me.Value_CSell1)
        Me.Station_Panel1.Controls.Add(Me.Value_StationDistance1)
        Me.Station_Panel1.Controls.Add(Me.Value_StarName1)
        Me.Station_Panel1.Controls.Add(Me.Value_StationName1)
        Me.Station_Panel1.Controls.Add(Me.Value_Order1)
        Me.Station_Panel1.Controls.Add(Me.Value_CBuy1)
        Me.Station_Panel1.Controls.Add(Me.Value_CBPrice1)
        Me.Station_Panel1.Controls.Add(Me.Value_CBDiscount1)
        Me.Station_Panel1.Controls.Add(Me.Value_DistEnd1)
        Me.Station_Panel1.Controls.Add(Me.Value_JumpDistance1)
        Me.Station_Panel1.Controls.Add(Me.Value_SystemSecurity1)
        Me.Station_Panel1.Controls.Add(Me.Value_StationEco1)
        Me.Station_Panel1.Controls.Add(Me.Value_DataAge1)
        Me.Station_Panel1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Station_Panel1.ForeColor = System.Drawing.Color.White
        Me.Station_Panel1.Location = New System.Drawing.Point(328, 262)
        Me.Station_Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Station_Panel1.Name = "Station_Panel1"
        Me.Station_Panel1.Size = New System.Drawing.Size(330, 926)
        Me.Station_Panel1.TabIndex = 1471
        '
        'Value_StationFaction1
        '
        Me.Value_StationFaction1.AutoEllipsis = True
        Me.Value_StationFaction1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationFaction1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationFaction1.ForeColor = System.Drawing.Color.Violet
        Me.Value_StationFaction1.Location = New System.Drawing.Point(0, 548)
        Me.Value_StationFaction1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationFaction1.Name = "Value_StationFaction1"
        Me.Value_StationFaction1.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationFaction1.TabIndex = 1504
        Me.Value_StationFaction1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv12
        '
        Me.VDiv12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv12.Location = New System.Drawing.Point(165, 834)
        Me.VDiv12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv12.Name = "VDiv12"
        Me.VDiv12.Size = New System.Drawing.Size(3, 34)
        Me.VDiv12.TabIndex = 1503
        Me.VDiv12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv11
        '
        Me.VDiv11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv11.Location = New System.Drawing.Point(165, 742)
        Me.VDiv11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv11.Name = "VDiv11"
        Me.VDiv11.Size = New System.Drawing.Size(3, 34)
        Me.VDiv11.TabIndex = 1502
        Me.VDiv11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv16
        '
        Me.HDiv16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv16.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv16.Location = New System.Drawing.Point(0, 923)
        Me.HDiv16.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv16.Name = "HDiv16"
        Me.HDiv16.Size = New System.Drawing.Size(330, 3)
        Me.HDiv16.TabIndex = 1501
        Me.HDiv16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv15
        '
        Me.HDiv15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv15.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv15.Location = New System.Drawing.Point(0, 874)
        Me.HDiv15.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv15.Name = "HDiv15"
        Me.HDiv15.Size = New System.Drawing.Size(330, 3)
        Me.HDiv15.TabIndex = 1500
        Me.HDiv15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv14
        '
        Me.HDiv14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv14.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv14.Location = New System.Drawing.Point(0, 686)
        Me.HDiv14.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv14.Name = "HDiv14"
        Me.HDiv14.Size = New System.Drawing.Size(330, 3)
        Me.HDiv14.TabIndex = 1499
        Me.HDiv14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv11
        '
        Me.HDiv11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv11.Location = New System.Drawing.Point(0, 185)
        Me.HDiv11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv11.Name = "HDiv11"
        Me.HDiv11.Size = New System.Drawing.Size(330, 3)
        Me.HDiv11.TabIndex = 1496
        Me.HDiv11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv13
        '
        Me.HDiv13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv13.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv13.Location = New System.Drawing.Point(0, 498)
        Me.HDiv13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv13.Name = "HDiv13"
        Me.HDiv13.Size = New System.Drawing.Size(330, 3)
        Me.HDiv13.TabIndex = 1498
        Me.HDiv13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv12
        '
        Me.HDiv12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv12.Location = New System.Drawing.Point(0, 311)
        Me.HDiv12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv12.Name = "HDiv12"
        Me.HDiv12.Size = New System.Drawing.Size(330, 3)
        Me.HDiv12.TabIndex = 1497
        Me.HDiv12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ProfitTotal1
        '
        Me.Value_ProfitTotal1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_ProfitTotal1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ProfitTotal1.ForeColor = System.Drawing.Color.HotPink
        Me.Value_ProfitTotal1.Location = New System.Drawing.Point(0, 877)
        Me.Value_ProfitTotal1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_ProfitTotal1.Name = "Value_ProfitTotal1"
        Me.Value_ProfitTotal1.Size = New System.Drawing.Size(330, 46)
        Me.Value_ProfitTotal1.TabIndex = 1479
        Me.Value_ProfitTotal1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationAllegiance1
        '
        Me.Value_StationAllegiance1.AutoEllipsis = True
        Me.Value_StationAllegiance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationAllegiance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationAllegiance1.ForeColor = System.Drawing.Color.Violet
        Me.Value_StationAllegiance1.Location = New System.Drawing.Point(0, 502)
        Me.Value_StationAllegiance1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationAllegiance1.Name = "Value_StationAllegiance1"
        Me.Value_StationAllegiance1.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationAllegiance1.TabIndex = 1477
        Me.Value_StationAllegiance1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSProfit1
        '
        Me.Value_CSProfit1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSProfit1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSProfit1.ForeColor = System.Drawing.Color.White
        Me.Value_CSProfit1.Location = New System.Drawing.Point(170, 828)
        Me.Value_CSProfit1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSProfit1.Name = "Value_CSProfit1"
        Me.Value_CSProfit1.Size = New System.Drawing.Size(160, 46)
        Me.Value_CSProfit1.TabIndex = 1472
        Me.Value_CSProfit1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationType1
        '
        Me.Value_StationType1.BackColor = System.Drawing.Color.Black
        Me.Value_StationType1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_StationType1.Location = New System.Drawing.Point(0, 188)
        Me.Value_StationType1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Value_StationType1.Name = "Value_StationType1"
        Me.Value_StationType1.Size = New System.Drawing.Size(330, 123)
        Me.Value_StationType1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Value_StationType1.TabIndex = 1467
        Me.Value_StationType1.TabStop = False
        '
        'Value_TravelTime1
        '
        Me.Value_TravelTime1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_TravelTime1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TravelTime1.ForeColor = System.Drawing.Color.White
        Me.Value_TravelTime1.Location = New System.Drawing.Point(0, 452)
        Me.Value_TravelTime1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_TravelTime1.Name = "Value_TravelTime1"
        Me.Value_TravelTime1.Size = New System.Drawing.Size(330, 46)
        Me.Value_TravelTime1.TabIndex = 919
        Me.Value_TravelTime1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSPrice1
        '
        Me.Value_CSPrice1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSPrice1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSPrice1.ForeColor = System.Drawing.Color.White
        Me.Value_CSPrice1.Location = New System.Drawing.Point(0, 828)
        Me.Value_CSPrice1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSPrice1.Name = "Value_CSPrice1"
        Me.Value_CSPrice1.Size = New System.Drawing.Size(164, 46)
        Me.Value_CSPrice1.TabIndex = 915
        Me.Value_CSPrice1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CSell1
        '
        Me.Value_CSell1.AutoEllipsis = True
        Me.Value_CSell1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CSell1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CSell1.ForeColor = System.Drawing.Color.White
        Me.Value_CSell1.Location = New System.Drawing.Point(0, 782)
        Me.Value_CSell1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CSell1.Name = "Value_CSell1"
        Me.Value_CSell1.Size = New System.Drawing.Size(330, 46)
        Me.Value_CSell1.TabIndex = 914
        Me.Value_CSell1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationDistance1
        '
        Me.Value_StationDistance1.AutoEllipsis = True
        Me.Value_StationDistance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationDistance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationDistance1.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.Value_StationDistance1.Location = New System.Drawing.Point(0, 406)
        Me.Value_StationDistance1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationDistance1.Name = "Value_StationDistance1"
        Me.Value_StationDistance1.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationDistance1.TabIndex = 913
        Me.Value_StationDistance1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarName1
        '
        Me.Value_StarName1.AutoEllipsis = True
        Me.Value_StarName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarName1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarName1.ForeColor = System.Drawing.Color.Cyan
        Me.Value_StarName1.Location = New System.Drawing.Point(0, 46)
        Me.Value_StarName1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarName1.Name = "Value_StarName1"
        Me.Value_StarName1.Size = New System.Drawing.Size(330, 46)
        Me.Value_StarName1.TabIndex = 911
        Me.Value_StarName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationName1
        '
        Me.Value_StationName1.AutoEllipsis = True
        Me.Value_StationName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationName1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationName1.ForeColor = System.Drawing.Color.Wheat
        Me.Value_StationName1.Location = New System.Drawing.Point(0, 138)
        Me.Value_StationName1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationName1.Name = "Value_StationName1"
        Me.Value_StationName1.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationName1.TabIndex = 910
        Me.Value_StationName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Order1
        '
        Me.Value_Order1.BackColor = System.Drawing.Color.Gold
        Me.Value_Order1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Order1.ForeColor = System.Drawing.Color.Black
        Me.Value_Order1.Location = New System.Drawing.Point(0, 0)
        Me.Value_Order1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Order1.Name = "Value_Order1"
        Me.Value_Order1.Size = New System.Drawing.Size(330, 46)
        Me.Value_Order1.TabIndex = 909
        Me.Value_Order1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBuy1
        '
        Me.Value_CBuy1.AutoEllipsis = True
        Me.Value_CBuy1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBuy1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBuy1.ForeColor = System.Drawing.Color.HotPink
        Me.Value_CBuy1.Location = New System.Drawing.Point(0, 689)
        Me.Value_CBuy1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBuy1.Name = "Value_CBuy1"
        Me.Value_CBuy1.Size = New System.Drawing.Size(330, 46)
        Me.Value_CBuy1.TabIndex = 916
        Me.Value_CBuy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBPrice1
        '
        Me.Value_CBPrice1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBPrice1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBPrice1.ForeColor = System.Drawing.Color.White
        Me.Value_CBPrice1.Location = New System.Drawing.Point(0, 735)
        Me.Value_CBPrice1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBPrice1.Name = "Value_CBPrice1"
        Me.Value_CBPrice1.Size = New System.Drawing.Size(164, 46)
        Me.Value_CBPrice1.TabIndex = 1473
        Me.Value_CBPrice1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_CBDiscount1
        '
        Me.Value_CBDiscount1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CBDiscount1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_CBDiscount1.ForeColor = System.Drawing.Color.LimeGreen
        Me.Value_CBDiscount1.Location = New System.Drawing.Point(170, 735)
        Me.Value_CBDiscount1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_CBDiscount1.Name = "Value_CBDiscount1"
        Me.Value_CBDiscount1.Size = New System.Drawing.Size(160, 46)
        Me.Value_CBDiscount1.TabIndex = 1474
        Me.Value_CBDiscount1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DistEnd1
        '
        Me.Value_DistEnd1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DistEnd1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DistEnd1.ForeColor = System.Drawing.Color.AliceBlue
        Me.Value_DistEnd1.Location = New System.Drawing.Point(0, 360)
        Me.Value_DistEnd1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_DistEnd1.Name = "Value_DistEnd1"
        Me.Value_DistEnd1.Size = New System.Drawing.Size(330, 46)
        Me.Value_DistEnd1.TabIndex = 1480
        Me.Value_DistEnd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_JumpDistance1
        '
        Me.Value_JumpDistance1.AutoEllipsis = True
        Me.Value_JumpDistance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_JumpDistance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_JumpDistance1.ForeColor = System.Drawing.Color.White
        Me.Value_JumpDistance1.Location = New System.Drawing.Point(0, 314)
        Me.Value_JumpDistance1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_JumpDistance1.Name = "Value_JumpDistance1"
        Me.Value_JumpDistance1.Size = New System.Drawing.Size(330, 46)
        Me.Value_JumpDistance1.TabIndex = 912
        Me.Value_JumpDistance1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SystemSecurity1
        '
        Me.Value_SystemSecurity1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SystemSecurity1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SystemSecurity1.ForeColor = System.Drawing.Color.Green
        Me.Value_SystemSecurity1.Location = New System.Drawing.Point(0, 92)
        Me.Value_SystemSecurity1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_SystemSecurity1.Name = "Value_SystemSecurity1"
        Me.Value_SystemSecurity1.Size = New System.Drawing.Size(330, 46)
        Me.Value_SystemSecurity1.TabIndex = 920
        Me.Value_SystemSecurity1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StationEco1
        '
        Me.Value_StationEco1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationEco1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationEco1.ForeColor = System.Drawing.Color.Yellow
        Me.Value_StationEco1.Location = New System.Drawing.Point(0, 594)
        Me.Value_StationEco1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationEco1.Name = "Value_StationEco1"
        Me.Value_StationEco1.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationEco1.TabIndex = 1478
        Me.Value_StationEco1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_DataAge1
        '
        Me.Value_DataAge1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DataAge1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DataAge1.ForeColor = System.Drawing.Color.SpringGreen
        Me.Value_DataAge1.Location = New System.Drawing.Point(0, 640)
        Me.Value_DataAge1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_DataAge1.Name = "Value_DataAge1"
        Me.Value_DataAge1.Size = New System.Drawing.Size(330, 46)
        Me.Value_DataAge1.TabIndex = 918
        Me.Value_DataAge1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SControl1
        '
        Me.BTN_SControl1.BackColor = System.Drawing.Color.Black
        Me.BTN_SControl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SControl1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SControl1.ForeColor = System.Drawing.Color.White
        Me.BTN_SControl1.Location = New System.Drawing.Point(328, 1192)
        Me.BTN_SControl1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_SControl1.Name = "BTN_SControl1"
        Me.BTN_SControl1.Size = New System.Drawing.Size(330, 47)
        Me.BTN_SControl1.TabIndex = 1505
        Me.BTN_SControl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Station_Panel2
        '
        Me.Station_Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Station_Panel2.Controls.Add(Me.Value_StationFaction2)
        Me.Station_Panel2.Controls.Add(Me.VDiv22)
        Me.Station_Panel2.Controls.Add(Me.VDiv21)
        Me.Station_Panel2.Controls.Add(Me.HDiv26)
        Me.Station_Panel2.Controls.Add(Me.HDiv25)
        Me.Station_Panel2.Controls.Add(Me.HDiv24)
        Me.Station_Panel2.Controls.Add(Me.HDiv21)
        Me.Station_Panel2.Controls.Add(Me.HDiv23)
        Me.Station_Panel2.Controls.Add(Me.HDiv22)
        Me.Station_Panel2.Controls.Add(Me.Value_ProfitTotal2)
        Me.Station_Panel2.Controls.Add(Me.Value_StationAllegiance2)
        Me.Station_Panel2.Controls.Add(Me.Value_CSProfit2)
        Me.Station_Panel2.Controls.Add(Me.Value_TravelTime2)
        Me.Station_Panel2.Controls.Add(Me.Value_CSPrice2)
        Me.Station_Panel2.Controls.Add(Me.Value_CSell2)
        Me.Station_Panel2.Controls.Add(Me.Value_StationDistance2)
        Me.Station_Panel2.Controls.Add(Me.Value_JumpDistance2)
        Me.Station_Panel2.Controls.Add(Me.Value_StationName2)
        Me.Station_Panel2.Controls.Add(Me.Value_StarName2)
        Me.Station_Panel2.Controls.Add(Me.Value_Order2)
        Me.Station_Panel2.Controls.Add(Me.Value_StationType2)
        Me.Station_Panel2.Controls.Add(Me.Value_CBuy2)
        Me.Station_Panel2.Controls.Add(Me.Value_CBPrice2)
        Me.Station_Panel2.Controls.Add(Me.Value_CBDiscount2)
        Me.Station_Panel2.Controls.Add(Me.Value_DistEnd2)
        Me.Station_Panel2.Controls.Add(Me.Value_SystemSecurity2)
        Me.Station_Panel2.Controls.Add(Me.Value_DataAge2)
        Me.Station_Panel2.Controls.Add(Me.Value_StationEco2)
        Me.Station_Panel2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Station_Panel2.ForeColor = System.Drawing.Color.White
        Me.Station_Panel2.Location = New System.Drawing.Point(674, 262)
        Me.Station_Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Station_Panel2.Name = "Station_Panel2"
        Me.Station_Panel2.Size = New System.Drawing.Size(330, 926)
        Me.Station_Panel2.TabIndex = 1473
        '
        'Value_StationFaction2
        '
        Me.Value_StationFaction2.AutoEllipsis = True
        Me.Value_StationFaction2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StationFaction2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StationFaction2.ForeColor = System.Drawing.Color.PaleVioletRed
        Me.Value_StationFaction2.Location = New System.Drawing.Point(0, 548)
        Me.Value_StationFaction2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StationFaction2.Name = "Value_StationFaction2"
        Me.Value_StationFaction2.Size = New System.Drawing.Size(330, 46)
        Me.Value_StationFaction2.TabIndex = 1513
        Me.Value_StationFaction2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv22
        '
        Me.VDiv22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv22.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv22.Location = New System.Drawing.Point(165, 834)
        Me.VDiv22.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv22.Name = "VDiv22"
        Me.VDiv22.Size = New System.Drawing.Size(3, 34)
        Me.VDiv22.TabIndex = 1512
        Me.VDiv22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDiv21
        '
        Me.VDiv21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv21.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VDiv21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VDiv21.Location = New System.Drawing.Point(165, 742)
        Me.VDiv21.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.VDiv21.Name = "VDiv21"
        Me.VDiv21.Size = New System.Drawing.Size(3, 34)
        Me.VDiv21.TabIndex = 1511
        Me.VDiv21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv26
        '
        Me.HDiv26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv26.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv26.Location = New System.Drawing.Point(0, 923)
        Me.HDiv26.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv26.Name = "HDiv26"
        Me.HDiv26.Size = New System.Drawing.Size(330, 3)
        Me.HDiv26.TabIndex = 1510
        Me.HDiv26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv25
        '
        Me.HDiv25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv25.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv25.Location = New System.Drawing.Point(0, 874)
        Me.HDiv25.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv25.Name = "HDiv25"
        Me.HDiv25.Size = New System.Drawing.Size(330, 3)
        Me.HDiv25.TabIndex = 1509
        Me.HDiv25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv24
        '
        Me.HDiv24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv24.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv24.Location = New System.Drawing.Point(0, 686)
        Me.HDiv24.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv24.Name = "HDiv24"
        Me.HDiv24.Size = New System.Drawing.Size(330, 3)
        Me.HDiv24.TabIndex = 1508
        Me.HDiv24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv21
        '
        Me.HDiv21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv21.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv21.Location = New System.Drawing.Point(0, 185)
        Me.HDiv21.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.HDiv21.Name = "HDiv21"
        Me.HDiv21.Size = New System.Drawing.Size(330, 3)
        Me.HDiv21.TabIndex = 1505
        Me.HDiv21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HDiv23
        '
        Me.HDiv23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv23.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HDiv23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HDiv23.Location = New System.Drawing.Point(0, 498)
    End Sub

End Class
