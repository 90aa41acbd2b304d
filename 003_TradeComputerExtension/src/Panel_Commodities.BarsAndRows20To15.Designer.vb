Partial Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Bar25.Size = New System.Drawing.Size(3, 100)
        Me.Bar25.TabIndex = 1458
        Me.Bar25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar8
        '
        Me.Bar8.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar8.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar8.ForeColor = System.Drawing.Color.Black
        Me.Bar8.Location = New System.Drawing.Point(67, 244)
        Me.Bar8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar8.Name = "Bar8"
        Me.Bar8.Size = New System.Drawing.Size(3, 110)
        Me.Bar8.TabIndex = 1441
        Me.Bar8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar24
        '
        Me.Bar24.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar24.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar24.ForeColor = System.Drawing.Color.Black
        Me.Bar24.Location = New System.Drawing.Point(163, 244)
        Me.Bar24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar24.Name = "Bar24"
        Me.Bar24.Size = New System.Drawing.Size(3, 110)
        Me.Bar24.TabIndex = 1457
        Me.Bar24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar9
        '
        Me.Bar9.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar9.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar9.ForeColor = System.Drawing.Color.Black
        Me.Bar9.Location = New System.Drawing.Point(73, 254)
        Me.Bar9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar9.Name = "Bar9"
        Me.Bar9.Size = New System.Drawing.Size(3, 100)
        Me.Bar9.TabIndex = 1442
        Me.Bar9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar23
        '
        Me.Bar23.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar23.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar23.ForeColor = System.Drawing.Color.Black
        Me.Bar23.Location = New System.Drawing.Point(157, 254)
        Me.Bar23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar23.Name = "Bar23"
        Me.Bar23.Size = New System.Drawing.Size(3, 100)
        Me.Bar23.TabIndex = 1456
        Me.Bar23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar10
        '
        Me.Bar10.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar10.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar10.ForeColor = System.Drawing.Color.Black
        Me.Bar10.Location = New System.Drawing.Point(79, 244)
        Me.Bar10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar10.Name = "Bar10"
        Me.Bar10.Size = New System.Drawing.Size(3, 110)
        Me.Bar10.TabIndex = 1443
        Me.Bar10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar22
        '
        Me.Bar22.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar22.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar22.ForeColor = System.Drawing.Color.Black
        Me.Bar22.Location = New System.Drawing.Point(151, 244)
        Me.Bar22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar22.Name = "Bar22"
        Me.Bar22.Size = New System.Drawing.Size(3, 110)
        Me.Bar22.TabIndex = 1455
        Me.Bar22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar11
        '
        Me.Bar11.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar11.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar11.ForeColor = System.Drawing.Color.Black
        Me.Bar11.Location = New System.Drawing.Point(85, 254)
        Me.Bar11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar11.Name = "Bar11"
        Me.Bar11.Size = New System.Drawing.Size(3, 100)
        Me.Bar11.TabIndex = 1444
        Me.Bar11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar21
        '
        Me.Bar21.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar21.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar21.ForeColor = System.Drawing.Color.Black
        Me.Bar21.Location = New System.Drawing.Point(145, 254)
        Me.Bar21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar21.Name = "Bar21"
        Me.Bar21.Size = New System.Drawing.Size(3, 100)
        Me.Bar21.TabIndex = 1454
        Me.Bar21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar12
        '
        Me.Bar12.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar12.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar12.ForeColor = System.Drawing.Color.Black
        Me.Bar12.Location = New System.Drawing.Point(91, 244)
        Me.Bar12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar12.Name = "Bar12"
        Me.Bar12.Size = New System.Drawing.Size(3, 110)
        Me.Bar12.TabIndex = 1445
        Me.Bar12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar20
        '
        Me.Bar20.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar20.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar20.ForeColor = System.Drawing.Color.Black
        Me.Bar20.Location = New System.Drawing.Point(139, 244)
        Me.Bar20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar20.Name = "Bar20"
        Me.Bar20.Size = New System.Drawing.Size(3, 110)
        Me.Bar20.TabIndex = 1453
        Me.Bar20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar13
        '
        Me.Bar13.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar13.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar13.ForeColor = System.Drawing.Color.Black
        Me.Bar13.Location = New System.Drawing.Point(97, 254)
        Me.Bar13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar13.Name = "Bar13"
        Me.Bar13.Size = New System.Drawing.Size(3, 100)
        Me.Bar13.TabIndex = 1446
        Me.Bar13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar19
        '
        Me.Bar19.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar19.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar19.ForeColor = System.Drawing.Color.Black
        Me.Bar19.Location = New System.Drawing.Point(133, 254)
        Me.Bar19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar19.Name = "Bar19"
        Me.Bar19.Size = New System.Drawing.Size(3, 100)
        Me.Bar19.TabIndex = 1452
        Me.Bar19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar14
        '
        Me.Bar14.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar14.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar14.ForeColor = System.Drawing.Color.Black
        Me.Bar14.Location = New System.Drawing.Point(103, 244)
        Me.Bar14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar14.Name = "Bar14"
        Me.Bar14.Size = New System.Drawing.Size(3, 110)
        Me.Bar14.TabIndex = 1447
        Me.Bar14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar18
        '
        Me.Bar18.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar18.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar18.ForeColor = System.Drawing.Color.Black
        Me.Bar18.Location = New System.Drawing.Point(127, 244)
        Me.Bar18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar18.Name = "Bar18"
        Me.Bar18.Size = New System.Drawing.Size(3, 110)
        Me.Bar18.TabIndex = 1451
        Me.Bar18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar15
        '
        Me.Bar15.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar15.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar15.ForeColor = System.Drawing.Color.Black
        Me.Bar15.Location = New System.Drawing.Point(109, 254)
        Me.Bar15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar15.Name = "Bar15"
        Me.Bar15.Size = New System.Drawing.Size(3, 100)
        Me.Bar15.TabIndex = 1448
        Me.Bar15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar17
        '
        Me.Bar17.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar17.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar17.ForeColor = System.Drawing.Color.Black
        Me.Bar17.Location = New System.Drawing.Point(121, 254)
        Me.Bar17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar17.Name = "Bar17"
        Me.Bar17.Size = New System.Drawing.Size(3, 100)
        Me.Bar17.TabIndex = 1450
        Me.Bar17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bar16
        '
        Me.Bar16.BackColor = System.Drawing.Color.RoyalBlue
        Me.Bar16.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar16.ForeColor = System.Drawing.Color.Black
        Me.Bar16.Location = New System.Drawing.Point(115, 244)
        Me.Bar16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Bar16.Name = "Bar16"
        Me.Bar16.Size = New System.Drawing.Size(3, 110)
        Me.Bar16.TabIndex = 1449
        Me.Bar16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(140, 66)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(484, 3)
        Me.Label33.TabIndex = 1267
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SelectStation
        '
        Me.BTN_SelectStation.AutoEllipsis = True
        Me.BTN_SelectStation.BackColor = System.Drawing.Color.Black
        Me.BTN_SelectStation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SelectStation.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SelectStation.ForeColor = System.Drawing.Color.White
        Me.BTN_SelectStation.Location = New System.Drawing.Point(142, 71)
        Me.BTN_SelectStation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_SelectStation.Name = "BTN_SelectStation"
        Me.BTN_SelectStation.Size = New System.Drawing.Size(482, 27)
        Me.BTN_SelectStation.TabIndex = 1463
        Me.BTN_SelectStation.Text = "TRADE STATION NAME"
        Me.BTN_SelectStation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_Commodities
        '
        Me.FRM_Commodities.BackColor = System.Drawing.Color.Black
        Me.FRM_Commodities.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Commodities.Controls.Add(Me.BTN_ExpandList)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind20)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind20)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind20)
        Me.FRM_Commodities.Controls.Add(Me.Stock20)
        Me.FRM_Commodities.Controls.Add(Me.Average20)
        Me.FRM_Commodities.Controls.Add(Me.Buy20)
        Me.FRM_Commodities.Controls.Add(Me.Sell20)
        Me.FRM_Commodities.Controls.Add(Me.Name20)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind19)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind19)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind19)
        Me.FRM_Commodities.Controls.Add(Me.Stock19)
        Me.FRM_Commodities.Controls.Add(Me.Average19)
        Me.FRM_Commodities.Controls.Add(Me.Buy19)
        Me.FRM_Commodities.Controls.Add(Me.Sell19)
        Me.FRM_Commodities.Controls.Add(Me.Name19)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind18)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind18)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind18)
        Me.FRM_Commodities.Controls.Add(Me.Stock18)
        Me.FRM_Commodities.Controls.Add(Me.Average18)
        Me.FRM_Commodities.Controls.Add(Me.Buy18)
        Me.FRM_Commodities.Controls.Add(Me.Sell18)
        Me.FRM_Commodities.Controls.Add(Me.Name18)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind17)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind17)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind17)
        Me.FRM_Commodities.Controls.Add(Me.Stock17)
        Me.FRM_Commodities.Controls.Add(Me.Average17)
        Me.FRM_Commodities.Controls.Add(Me.Buy17)
        Me.FRM_Commodities.Controls.Add(Me.Sell17)
        Me.FRM_Commodities.Controls.Add(Me.Name17)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind16)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind16)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind16)
        Me.FRM_Commodities.Controls.Add(Me.Stock16)
        Me.FRM_Commodities.Controls.Add(Me.Average16)
        Me.FRM_Commodities.Controls.Add(Me.Buy16)
        Me.FRM_Commodities.Controls.Add(Me.Sell16)
        Me.FRM_Commodities.Controls.Add(Me.Name16)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind15)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind15)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind15)
        Me.FRM_Commodities.Controls.Add(Me.Stock15)
        Me.FRM_Commodities.Controls.Add(Me.Average15)
        Me.FRM_Commodities.Controls.Add(Me.Buy15)
        Me.FRM_Commodities.Controls.Add(Me.Sell15)
        Me.FRM_Commodities.Controls.Add(Me.Name15)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind14)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind14)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind14)
        Me.FRM_Commodities.Controls.Add(Me.Stock14)
        Me.FRM_Commodities.Controls.Add(Me.Average14)
        Me.FRM_Commodities.Controls.Add(Me.Buy14)
        Me.FRM_Commodities.Controls.Add(Me.Sell14)
        Me.FRM_Commodities.Controls.Add(Me.Name14)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind13)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind13)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind13)
        Me.FRM_Commodities.Controls.Add(Me.Stock13)
        Me.FRM_Commodities.Controls.Add(Me.Average13)
        Me.FRM_Commodities.Controls.Add(Me.Buy13)
        Me.FRM_Commodities.Controls.Add(Me.Sell13)
        Me.FRM_Commodities.Controls.Add(Me.Name13)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind12)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind12)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind12)
        Me.FRM_Commodities.Controls.Add(Me.Stock12)
        Me.FRM_Commodities.Controls.Add(Me.Average12)
        Me.FRM_Commodities.Controls.Add(Me.Buy12)
        Me.FRM_Commodities.Controls.Add(Me.Sell12)
        Me.FRM_Commodities.Controls.Add(Me.Name12)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind11)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind11)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind11)
        Me.FRM_Commodities.Controls.Add(Me.Stock11)
        Me.FRM_Commodities.Controls.Add(Me.Average11)
        Me.FRM_Commodities.Controls.Add(Me.Buy11)
        Me.FRM_Commodities.Controls.Add(Me.Sell11)
        Me.FRM_Commodities.Controls.Add(Me.Name11)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind10)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind10)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind10)
        Me.FRM_Commodities.Controls.Add(Me.Stock10)
        Me.FRM_Commodities.Controls.Add(Me.Average10)
        Me.FRM_Commodities.Controls.Add(Me.Buy10)
        Me.FRM_Commodities.Controls.Add(Me.Sell10)
        Me.FRM_Commodities.Controls.Add(Me.Name10)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind9)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind9)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind9)
        Me.FRM_Commodities.Controls.Add(Me.Stock9)
        Me.FRM_Commodities.Controls.Add(Me.Average9)
        Me.FRM_Commodities.Controls.Add(Me.Buy9)
        Me.FRM_Commodities.Controls.Add(Me.Sell9)
        Me.FRM_Commodities.Controls.Add(Me.Name9)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind8)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind8)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind8)
        Me.FRM_Commodities.Controls.Add(Me.Stock8)
        Me.FRM_Commodities.Controls.Add(Me.Average8)
        Me.FRM_Commodities.Controls.Add(Me.Buy8)
        Me.FRM_Commodities.Controls.Add(Me.Sell8)
        Me.FRM_Commodities.Controls.Add(Me.Name8)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind7)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind7)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind7)
        Me.FRM_Commodities.Controls.Add(Me.Stock7)
        Me.FRM_Commodities.Controls.Add(Me.Average7)
        Me.FRM_Commodities.Controls.Add(Me.Buy7)
        Me.FRM_Commodities.Controls.Add(Me.Sell7)
        Me.FRM_Commodities.Controls.Add(Me.Name7)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind6)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind6)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind6)
        Me.FRM_Commodities.Controls.Add(Me.Stock6)
        Me.FRM_Commodities.Controls.Add(Me.Average6)
        Me.FRM_Commodities.Controls.Add(Me.Buy6)
        Me.FRM_Commodities.Controls.Add(Me.Sell6)
        Me.FRM_Commodities.Controls.Add(Me.Name6)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind5)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind5)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind5)
        Me.FRM_Commodities.Controls.Add(Me.Stock5)
        Me.FRM_Commodities.Controls.Add(Me.Average5)
        Me.FRM_Commodities.Controls.Add(Me.Buy5)
        Me.FRM_Commodities.Controls.Add(Me.Sell5)
        Me.FRM_Commodities.Controls.Add(Me.Name5)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind4)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind4)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind4)
        Me.FRM_Commodities.Controls.Add(Me.Stock4)
        Me.FRM_Commodities.Controls.Add(Me.Average4)
        Me.FRM_Commodities.Controls.Add(Me.Buy4)
        Me.FRM_Commodities.Controls.Add(Me.Sell4)
        Me.FRM_Commodities.Controls.Add(Me.Name4)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind3)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind3)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind3)
        Me.FRM_Commodities.Controls.Add(Me.Stock3)
        Me.FRM_Commodities.Controls.Add(Me.Average3)
        Me.FRM_Commodities.Controls.Add(Me.Buy3)
        Me.FRM_Commodities.Controls.Add(Me.Sell3)
        Me.FRM_Commodities.Controls.Add(Me.Name3)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind2)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind2)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind2)
        Me.FRM_Commodities.Controls.Add(Me.Stock2)
        Me.FRM_Commodities.Controls.Add(Me.Average2)
        Me.FRM_Commodities.Controls.Add(Me.Buy2)
        Me.FRM_Commodities.Controls.Add(Me.Sell2)
        Me.FRM_Commodities.Controls.Add(Me.Name2)
        Me.FRM_Commodities.Controls.Add(Me.Sell_Ind1)
        Me.FRM_Commodities.Controls.Add(Me.Buy_Ind1)
        Me.FRM_Commodities.Controls.Add(Me.Stock_Ind1)
        Me.FRM_Commodities.Controls.Add(Me.Stock1)
        Me.FRM_Commodities.Controls.Add(Me.Average1)
        Me.FRM_Commodities.Controls.Add(Me.Buy1)
        Me.FRM_Commodities.Controls.Add(Me.Sell1)
        Me.FRM_Commodities.Controls.Add(Me.Name1)
        Me.FRM_Commodities.Controls.Add(Me.Label163)
        Me.FRM_Commodities.Controls.Add(Me.TXT_Average)
        Me.FRM_Commodities.Controls.Add(Me.TXT_Stock)
        Me.FRM_Commodities.Controls.Add(Me.TXT_Buy)
        Me.FRM_Commodities.Controls.Add(Me.TXT_Sell)
        Me.FRM_Commodities.Controls.Add(Me.TXT_Commodity)
        Me.FRM_Commodities.Controls.Add(Me.Label6)
        Me.FRM_Commodities.Controls.Add(Me.Com_Highlight)
        Me.FRM_Commodities.Location = New System.Drawing.Point(12, 149)
        Me.FRM_Commodities.Name = "FRM_Commodities"
        Me.FRM_Commodities.Size = New System.Drawing.Size(612, 580)
        Me.FRM_Commodities.TabIndex = 1466
        '
        'Sell_Ind20
        '
        Me.Sell_Ind20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind20.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind20.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind20.Location = New System.Drawing.Point(310, 550)
        Me.Sell_Ind20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind20.Name = "Sell_Ind20"
        Me.Sell_Ind20.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind20.TabIndex = 858
        Me.Sell_Ind20.Text = "$"
        Me.Sell_Ind20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind20
        '
        Me.Buy_Ind20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind20.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind20.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind20.Location = New System.Drawing.Point(392, 550)
        Me.Buy_Ind20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind20.Name = "Buy_Ind20"
        Me.Buy_Ind20.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind20.TabIndex = 859
        Me.Buy_Ind20.Text = "$"
        Me.Buy_Ind20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind20
        '
        Me.Stock_Ind20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind20.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind20.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind20.Location = New System.Drawing.Point(485, 550)
        Me.Stock_Ind20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind20.Name = "Stock_Ind20"
        Me.Stock_Ind20.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind20.TabIndex = 860
        Me.Stock_Ind20.Text = "$"
        Me.Stock_Ind20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock20
        '
        Me.Stock20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock20.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock20.Location = New System.Drawing.Point(403, 550)
        Me.Stock20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock20.Name = "Stock20"
        Me.Stock20.Size = New System.Drawing.Size(85, 20)
        Me.Stock20.TabIndex = 856
        Me.Stock20.Text = "00.000.000"
        Me.Stock20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average20
        '
        Me.Average20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average20.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average20.Location = New System.Drawing.Point(496, 550)
        Me.Average20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average20.Name = "Average20"
        Me.Average20.Size = New System.Drawing.Size(85, 20)
        Me.Average20.TabIndex = 857
        Me.Average20.Text = "000.000"
        Me.Average20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy20
        '
        Me.Buy20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy20.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy20.Location = New System.Drawing.Point(321, 550)
        Me.Buy20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy20.Name = "Buy20"
        Me.Buy20.Size = New System.Drawing.Size(74, 20)
        Me.Buy20.TabIndex = 855
        Me.Buy20.Text = "000.000"
        Me.Buy20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell20
        '
        Me.Sell20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell20.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell20.Location = New System.Drawing.Point(239, 550)
        Me.Sell20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell20.Name = "Sell20"
        Me.Sell20.Size = New System.Drawing.Size(74, 20)
        Me.Sell20.TabIndex = 854
        Me.Sell20.Text = "000.000"
        Me.Sell20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name20
        '
        Me.Name20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name20.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name20.Location = New System.Drawing.Point(4, 550)
        Me.Name20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name20.Name = "Name20"
        Me.Name20.Size = New System.Drawing.Size(587, 20)
        Me.Name20.TabIndex = 853
        Me.Name20.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind19
        '
        Me.Sell_Ind19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind19.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind19.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind19.Location = New System.Drawing.Point(310, 524)
        Me.Sell_Ind19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind19.Name = "Sell_Ind19"
        Me.Sell_Ind19.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind19.TabIndex = 849
        Me.Sell_Ind19.Text = "$"
        Me.Sell_Ind19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind19
        '
        Me.Buy_Ind19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind19.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind19.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind19.Location = New System.Drawing.Point(392, 524)
        Me.Buy_Ind19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind19.Name = "Buy_Ind19"
        Me.Buy_Ind19.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind19.TabIndex = 850
        Me.Buy_Ind19.Text = "$"
        Me.Buy_Ind19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind19
        '
        Me.Stock_Ind19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind19.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind19.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind19.Location = New System.Drawing.Point(485, 524)
        Me.Stock_Ind19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind19.Name = "Stock_Ind19"
        Me.Stock_Ind19.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind19.TabIndex = 851
        Me.Stock_Ind19.Text = "$"
        Me.Stock_Ind19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock19
        '
        Me.Stock19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock19.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock19.Location = New System.Drawing.Point(403, 524)
        Me.Stock19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock19.Name = "Stock19"
        Me.Stock19.Size = New System.Drawing.Size(85, 20)
        Me.Stock19.TabIndex = 847
        Me.Stock19.Text = "00.000.000"
        Me.Stock19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average19
        '
        Me.Average19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average19.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average19.Location = New System.Drawing.Point(496, 524)
        Me.Average19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average19.Name = "Average19"
        Me.Average19.Size = New System.Drawing.Size(85, 20)
        Me.Average19.TabIndex = 848
        Me.Average19.Text = "000.000"
        Me.Average19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy19
        '
        Me.Buy19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy19.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy19.Location = New System.Drawing.Point(321, 524)
        Me.Buy19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy19.Name = "Buy19"
        Me.Buy19.Size = New System.Drawing.Size(74, 20)
        Me.Buy19.TabIndex = 846
        Me.Buy19.Text = "000.000"
        Me.Buy19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell19
        '
        Me.Sell19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell19.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell19.Location = New System.Drawing.Point(239, 524)
        Me.Sell19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell19.Name = "Sell19"
        Me.Sell19.Size = New System.Drawing.Size(74, 20)
        Me.Sell19.TabIndex = 845
        Me.Sell19.Text = "000.000"
        Me.Sell19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name19
        '
        Me.Name19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name19.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name19.Location = New System.Drawing.Point(4, 524)
        Me.Name19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name19.Name = "Name19"
        Me.Name19.Size = New System.Drawing.Size(587, 20)
        Me.Name19.TabIndex = 844
        Me.Name19.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind18
        '
        Me.Sell_Ind18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind18.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind18.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind18.Location = New System.Drawing.Point(310, 498)
        Me.Sell_Ind18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind18.Name = "Sell_Ind18"
        Me.Sell_Ind18.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind18.TabIndex = 840
        Me.Sell_Ind18.Text = "$"
        Me.Sell_Ind18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind18
        '
        Me.Buy_Ind18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind18.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind18.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind18.Location = New System.Drawing.Point(392, 498)
        Me.Buy_Ind18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind18.Name = "Buy_Ind18"
        Me.Buy_Ind18.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind18.TabIndex = 841
        Me.Buy_Ind18.Text = "$"
        Me.Buy_Ind18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind18
        '
        Me.Stock_Ind18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind18.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind18.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind18.Location = New System.Drawing.Point(485, 498)
        Me.Stock_Ind18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind18.Name = "Stock_Ind18"
        Me.Stock_Ind18.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind18.TabIndex = 842
        Me.Stock_Ind18.Text = "$"
        Me.Stock_Ind18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock18
        '
        Me.Stock18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock18.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock18.Location = New System.Drawing.Point(403, 498)
        Me.Stock18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock18.Name = "Stock18"
        Me.Stock18.Size = New System.Drawing.Size(85, 20)
        Me.Stock18.TabIndex = 838
        Me.Stock18.Text = "00.000.000"
        Me.Stock18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average18
        '
        Me.Average18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average18.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average18.Location = New System.Drawing.Point(496, 498)
        Me.Average18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average18.Name = "Average18"
        Me.Average18.Size = New System.Drawing.Size(85, 20)
        Me.Average18.TabIndex = 839
        Me.Average18.Text = "000.000"
        Me.Average18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy18
        '
        Me.Buy18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy18.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy18.Location = New System.Drawing.Point(321, 498)
        Me.Buy18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy18.Name = "Buy18"
        Me.Buy18.Size = New System.Drawing.Size(74, 20)
        Me.Buy18.TabIndex = 837
        Me.Buy18.Text = "000.000"
        Me.Buy18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell18
        '
        Me.Sell18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell18.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell18.Location = New System.Drawing.Point(239, 498)
        Me.Sell18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell18.Name = "Sell18"
        Me.Sell18.Size = New System.Drawing.Size(74, 20)
        Me.Sell18.TabIndex = 836
        Me.Sell18.Text = "000.000"
        Me.Sell18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name18
        '
        Me.Name18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name18.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name18.Location = New System.Drawing.Point(4, 498)
        Me.Name18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name18.Name = "Name18"
        Me.Name18.Size = New System.Drawing.Size(587, 20)
        Me.Name18.TabIndex = 835
        Me.Name18.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind17
        '
        Me.Sell_Ind17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind17.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind17.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind17.Location = New System.Drawing.Point(310, 472)
        Me.Sell_Ind17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind17.Name = "Sell_Ind17"
        Me.Sell_Ind17.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind17.TabIndex = 831
        Me.Sell_Ind17.Text = "$"
        Me.Sell_Ind17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind17
        '
        Me.Buy_Ind17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind17.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind17.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind17.Location = New System.Drawing.Point(392, 472)
        Me.Buy_Ind17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind17.Name = "Buy_Ind17"
        Me.Buy_Ind17.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind17.TabIndex = 832
        Me.Buy_Ind17.Text = "$"
        Me.Buy_Ind17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind17
        '
        Me.Stock_Ind17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind17.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind17.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind17.Location = New System.Drawing.Point(485, 472)
        Me.Stock_Ind17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind17.Name = "Stock_Ind17"
        Me.Stock_Ind17.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind17.TabIndex = 833
        Me.Stock_Ind17.Text = "$"
        Me.Stock_Ind17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock17
        '
        Me.Stock17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock17.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock17.Location = New System.Drawing.Point(403, 472)
        Me.Stock17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock17.Name = "Stock17"
        Me.Stock17.Size = New System.Drawing.Size(85, 20)
        Me.Stock17.TabIndex = 829
        Me.Stock17.Text = "00.000.000"
        Me.Stock17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average17
        '
        Me.Average17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average17.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average17.Location = New System.Drawing.Point(496, 472)
        Me.Average17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average17.Name = "Average17"
        Me.Average17.Size = New System.Drawing.Size(85, 20)
        Me.Average17.TabIndex = 830
        Me.Average17.Text = "000.000"
        Me.Average17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy17
        '
        Me.Buy17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy17.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy17.Location = New System.Drawing.Point(321, 472)
        Me.Buy17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy17.Name = "Buy17"
        Me.Buy17.Size = New System.Drawing.Size(74, 20)
        Me.Buy17.TabIndex = 828
        Me.Buy17.Text = "000.000"
        Me.Buy17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell17
        '
        Me.Sell17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell17.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell17.Location = New System.Drawing.Point(239, 472)
        Me.Sell17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell17.Name = "Sell17"
        Me.Sell17.Size = New System.Drawing.Size(74, 20)
        Me.Sell17.TabIndex = 827
        Me.Sell17.Text = "000.000"
        Me.Sell17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name17
        '
        Me.Name17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name17.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name17.Location = New System.Drawing.Point(4, 472)
        Me.Name17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name17.Name = "Name17"
        Me.Name17.Size = New System.Drawing.Size(587, 20)
        Me.Name17.TabIndex = 826
        Me.Name17.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind16
        '
        Me.Sell_Ind16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind16.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind16.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind16.Location = New System.Drawing.Point(310, 446)
        Me.Sell_Ind16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind16.Name = "Sell_Ind16"
        Me.Sell_Ind16.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind16.TabIndex = 822
        Me.Sell_Ind16.Text = "$"
        Me.Sell_Ind16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind16
        '
        Me.Buy_Ind16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind16.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind16.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind16.Location = New System.Drawing.Point(392, 446)
        Me.Buy_Ind16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind16.Name = "Buy_Ind16"
        Me.Buy_Ind16.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind16.TabIndex = 823
        Me.Buy_Ind16.Text = "$"
        Me.Buy_Ind16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind16
        '
        Me.Stock_Ind16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind16.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind16.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind16.Location = New System.Drawing.Point(485, 446)
        Me.Stock_Ind16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind16.Name = "Stock_Ind16"
        Me.Stock_Ind16.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind16.TabIndex = 824
        Me.Stock_Ind16.Text = "$"
        Me.Stock_Ind16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock16
        '
        Me.Stock16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock16.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock16.Location = New System.Drawing.Point(403, 446)
        Me.Stock16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock16.Name = "Stock16"
        Me.Stock16.Size = New System.Drawing.Size(85, 20)
        Me.Stock16.TabIndex = 820
        Me.Stock16.Text = "00.000.000"
        Me.Stock16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average16
        '
        Me.Average16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average16.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average16.Location = New System.Drawing.Point(496, 446)
        Me.Average16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average16.Name = "Average16"
        Me.Average16.Size = New System.Drawing.Size(85, 20)
        Me.Average16.TabIndex = 821
        Me.Average16.Text = "000.000"
        Me.Average16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy16
        '
        Me.Buy16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy16.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy16.Location = New System.Drawing.Point(321, 446)
        Me.Buy16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy16.Name = "Buy16"
        Me.Buy16.Size = New System.Drawing.Size(74, 20)
        Me.Buy16.TabIndex = 819
        Me.Buy16.Text = "000.000"
        Me.Buy16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell16
        '
        Me.Sell16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell16.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell16.Location = New System.Drawing.Point(239, 446)
        Me.Sell16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell16.Name = "Sell16"
        Me.Sell16.Size = New System.Drawing.Size(74, 20)
        Me.Sell16.TabIndex = 818
        Me.Sell16.Text = "000.000"
        Me.Sell16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name16
        '
        Me.Name16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name16.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name16.Location = New System.Drawing.Point(4, 446)
        Me.Name16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name16.Name = "Name16"
        Me.Name16.Size = New System.Drawing.Size(587, 20)
        Me.Name16.TabIndex = 817
        Me.Name16.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind15
        '
        Me.Sell_Ind15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind15.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind15.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind15.Location = New System.Drawing.Point(310, 420)
        Me.Sell_Ind15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind15.Name = "Sell_Ind15"
        Me.Sell_Ind15.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind15.TabIndex = 813
        Me.Sell_Ind15.Text = "$"
        Me.Sell_Ind15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind15
        '
        Me.Buy_Ind15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind15.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind15.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind15.Location = New System.Drawing.Point(392, 420)
        Me.Buy_Ind15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind15.Name = "Buy_Ind15"
        Me.Buy_Ind15.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind15.TabIndex = 814
        Me.Buy_Ind15.Text = "$"
        Me.Buy_Ind15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind15
        '
        Me.Stock_Ind15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind15.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind15.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind15.Location = New System.Drawing.Point(485, 420)
        Me.Stock_Ind15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind15.Name = "Stock_Ind15"
        Me.Stock_Ind15.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind15.TabIndex = 815
        Me.Stock_Ind15.Text = "$"
        Me.Stock_Ind15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock15
        '
        Me.Stock15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock15.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock15.Location = New System.Drawing.Point(403, 420)
        Me.Stock15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock15.Name = "Stock15"
        Me.Stock15.Size = New System.Drawing.Size(85, 20)
        Me.Stock15.TabIndex = 811
        Me.Stock15.Text = "00.000.000"
        Me.Stock15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average15
        '
        Me.Average15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average15.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average15.Location = New System.Drawing.Point(496, 420)
        Me.Average15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average15.Name = "Average15"
        Me.Average15.Size = New System.Drawing.Size(85, 20)
        Me.Average15.TabIndex = 812
        Me.Average15.Text = "000.000"
        Me.Average15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy15
        '
        Me.Buy15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy15.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy15.Location = New System.Drawing.Point(321, 420)
        Me.Buy15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy15.Name = "Buy15"
        Me.Buy15.Size = New System.Drawing.Size(74, 20)
        Me.Buy15.TabIndex = 810
        Me.Buy15.Text = "000.000"
        Me.Buy15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell15
        '
        Me.Sell15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell15.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell15.Location = New System.Drawing.Point(239, 420)
        Me.Sell15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell15.Name = "Sell15"
        Me.Sell15.Size = New System.Drawing.Size(74, 20)
        Me.Sell15.TabIndex = 809
        Me.Sell15.Text = "000.000"
        Me.Sell15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name15
        '
        Me.Name15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name15.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name15.Location = New System.Drawing.Point(4, 420)
        Me.Name15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name15.Name = "Name15"
        Me.Name15.Size = New System.Drawing.Size(587, 20)
        Me.Name15.TabIndex = 808
        Me.Name15.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind14
        '
        Me.Sell_Ind14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
    End Sub

End Class
