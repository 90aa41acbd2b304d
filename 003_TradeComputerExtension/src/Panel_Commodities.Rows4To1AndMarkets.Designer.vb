Partial Public Class Panel_Commodities
    Inherits Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'Sell4
        '
        Me.Sell4.Name = "Sell4"
        Me.Sell4.Size = New System.Drawing.Size(74, 20)
        Me.Sell4.TabIndex = 710
        Me.Sell4.Text = "000.000"
        Me.Sell4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name4
        '
        Me.Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name4.Location = New System.Drawing.Point(4, 134)
        Me.Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name4.Name = "Name4"
        Me.Name4.Size = New System.Drawing.Size(587, 20)
        Me.Name4.TabIndex = 709
        Me.Name4.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind3
        '
        Me.Sell_Ind3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind3.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind3.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind3.Location = New System.Drawing.Point(310, 108)
        Me.Sell_Ind3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind3.Name = "Sell_Ind3"
        Me.Sell_Ind3.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind3.TabIndex = 705
        Me.Sell_Ind3.Text = "$"
        Me.Sell_Ind3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind3
        '
        Me.Buy_Ind3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind3.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind3.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind3.Location = New System.Drawing.Point(392, 108)
        Me.Buy_Ind3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind3.Name = "Buy_Ind3"
        Me.Buy_Ind3.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind3.TabIndex = 706
        Me.Buy_Ind3.Text = "$"
        Me.Buy_Ind3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind3
        '
        Me.Stock_Ind3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind3.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind3.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind3.Location = New System.Drawing.Point(485, 108)
        Me.Stock_Ind3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind3.Name = "Stock_Ind3"
        Me.Stock_Ind3.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind3.TabIndex = 707
        Me.Stock_Ind3.Text = "$"
        Me.Stock_Ind3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock3
        '
        Me.Stock3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock3.Location = New System.Drawing.Point(403, 108)
        Me.Stock3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock3.Name = "Stock3"
        Me.Stock3.Size = New System.Drawing.Size(85, 20)
        Me.Stock3.TabIndex = 703
        Me.Stock3.Text = "00.000.000"
        Me.Stock3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average3
        '
        Me.Average3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average3.Location = New System.Drawing.Point(496, 108)
        Me.Average3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average3.Name = "Average3"
        Me.Average3.Size = New System.Drawing.Size(85, 20)
        Me.Average3.TabIndex = 704
        Me.Average3.Text = "000.000"
        Me.Average3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy3
        '
        Me.Buy3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy3.Location = New System.Drawing.Point(321, 108)
        Me.Buy3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy3.Name = "Buy3"
        Me.Buy3.Size = New System.Drawing.Size(74, 20)
        Me.Buy3.TabIndex = 702
        Me.Buy3.Text = "000.000"
        Me.Buy3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell3
        '
        Me.Sell3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell3.Location = New System.Drawing.Point(239, 108)
        Me.Sell3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell3.Name = "Sell3"
        Me.Sell3.Size = New System.Drawing.Size(74, 20)
        Me.Sell3.TabIndex = 701
        Me.Sell3.Text = "000.000"
        Me.Sell3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name3
        '
        Me.Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name3.Location = New System.Drawing.Point(4, 108)
        Me.Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name3.Name = "Name3"
        Me.Name3.Size = New System.Drawing.Size(587, 20)
        Me.Name3.TabIndex = 700
        Me.Name3.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind2
        '
        Me.Sell_Ind2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind2.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind2.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind2.Location = New System.Drawing.Point(310, 82)
        Me.Sell_Ind2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind2.Name = "Sell_Ind2"
        Me.Sell_Ind2.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind2.TabIndex = 696
        Me.Sell_Ind2.Text = "$"
        Me.Sell_Ind2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind2
        '
        Me.Buy_Ind2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind2.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind2.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind2.Location = New System.Drawing.Point(392, 82)
        Me.Buy_Ind2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind2.Name = "Buy_Ind2"
        Me.Buy_Ind2.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind2.TabIndex = 697
        Me.Buy_Ind2.Text = "$"
        Me.Buy_Ind2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind2
        '
        Me.Stock_Ind2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind2.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind2.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind2.Location = New System.Drawing.Point(485, 82)
        Me.Stock_Ind2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind2.Name = "Stock_Ind2"
        Me.Stock_Ind2.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind2.TabIndex = 698
        Me.Stock_Ind2.Text = "$"
        Me.Stock_Ind2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock2
        '
        Me.Stock2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock2.Location = New System.Drawing.Point(403, 82)
        Me.Stock2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock2.Name = "Stock2"
        Me.Stock2.Size = New System.Drawing.Size(85, 20)
        Me.Stock2.TabIndex = 694
        Me.Stock2.Text = "00.000.000"
        Me.Stock2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average2
        '
        Me.Average2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average2.Location = New System.Drawing.Point(496, 82)
        Me.Average2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average2.Name = "Average2"
        Me.Average2.Size = New System.Drawing.Size(85, 20)
        Me.Average2.TabIndex = 695
        Me.Average2.Text = "000.000"
        Me.Average2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy2
        '
        Me.Buy2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy2.Location = New System.Drawing.Point(321, 82)
        Me.Buy2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy2.Name = "Buy2"
        Me.Buy2.Size = New System.Drawing.Size(74, 20)
        Me.Buy2.TabIndex = 693
        Me.Buy2.Text = "000.000"
        Me.Buy2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell2
        '
        Me.Sell2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell2.Location = New System.Drawing.Point(239, 82)
        Me.Sell2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell2.Name = "Sell2"
        Me.Sell2.Size = New System.Drawing.Size(74, 20)
        Me.Sell2.TabIndex = 692
        Me.Sell2.Text = "000.000"
        Me.Sell2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name2
        '
        Me.Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name2.Location = New System.Drawing.Point(4, 82)
        Me.Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name2.Name = "Name2"
        Me.Name2.Size = New System.Drawing.Size(587, 20)
        Me.Name2.TabIndex = 691
        Me.Name2.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind1
        '
        Me.Sell_Ind1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind1.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind1.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind1.Location = New System.Drawing.Point(310, 56)
        Me.Sell_Ind1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind1.Name = "Sell_Ind1"
        Me.Sell_Ind1.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind1.TabIndex = 687
        Me.Sell_Ind1.Text = "$"
        Me.Sell_Ind1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind1
        '
        Me.Buy_Ind1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind1.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind1.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind1.Location = New System.Drawing.Point(392, 56)
        Me.Buy_Ind1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind1.Name = "Buy_Ind1"
        Me.Buy_Ind1.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind1.TabIndex = 688
        Me.Buy_Ind1.Text = "$"
        Me.Buy_Ind1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind1
        '
        Me.Stock_Ind1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind1.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind1.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind1.Location = New System.Drawing.Point(485, 56)
        Me.Stock_Ind1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind1.Name = "Stock_Ind1"
        Me.Stock_Ind1.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind1.TabIndex = 689
        Me.Stock_Ind1.Text = "$"
        Me.Stock_Ind1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock1
        '
        Me.Stock1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock1.Location = New System.Drawing.Point(403, 56)
        Me.Stock1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock1.Name = "Stock1"
        Me.Stock1.Size = New System.Drawing.Size(85, 20)
        Me.Stock1.TabIndex = 685
        Me.Stock1.Text = "00.000.000"
        Me.Stock1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average1
        '
        Me.Average1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average1.Location = New System.Drawing.Point(496, 56)
        Me.Average1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average1.Name = "Average1"
        Me.Average1.Size = New System.Drawing.Size(85, 20)
        Me.Average1.TabIndex = 686
        Me.Average1.Text = "000.000"
        Me.Average1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy1
        '
        Me.Buy1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy1.Location = New System.Drawing.Point(321, 56)
        Me.Buy1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy1.Name = "Buy1"
        Me.Buy1.Size = New System.Drawing.Size(74, 20)
        Me.Buy1.TabIndex = 684
        Me.Buy1.Text = "000.000"
        Me.Buy1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell1
        '
        Me.Sell1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell1.Location = New System.Drawing.Point(239, 56)
        Me.Sell1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell1.Name = "Sell1"
        Me.Sell1.Size = New System.Drawing.Size(74, 20)
        Me.Sell1.TabIndex = 683
        Me.Sell1.Text = "000.000"
        Me.Sell1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name1
        '
        Me.Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name1.Location = New System.Drawing.Point(4, 56)
        Me.Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name1.Name = "Name1"
        Me.Name1.Size = New System.Drawing.Size(587, 20)
        Me.Name1.TabIndex = 682
        Me.Name1.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label163.Location = New System.Drawing.Point(4, 44)
        Me.Label163.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(604, 3)
        Me.Label163.TabIndex = 396
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Average
        '
        Me.TXT_Average.AutoEllipsis = True
        Me.TXT_Average.BackColor = System.Drawing.Color.Black
        Me.TXT_Average.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_Average.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Average.ForeColor = System.Drawing.Color.White
        Me.TXT_Average.Location = New System.Drawing.Point(496, 18)
        Me.TXT_Average.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Average.Name = "TXT_Average"
        Me.TXT_Average.Size = New System.Drawing.Size(85, 20)
        Me.TXT_Average.TabIndex = 395
        Me.TXT_Average.Text = "AVERAGE"
        Me.TXT_Average.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Stock
        '
        Me.TXT_Stock.AutoEllipsis = True
        Me.TXT_Stock.BackColor = System.Drawing.Color.Black
        Me.TXT_Stock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_Stock.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Stock.ForeColor = System.Drawing.Color.White
        Me.TXT_Stock.Location = New System.Drawing.Point(403, 18)
        Me.TXT_Stock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Stock.Name = "TXT_Stock"
        Me.TXT_Stock.Size = New System.Drawing.Size(85, 20)
        Me.TXT_Stock.TabIndex = 394
        Me.TXT_Stock.Text = "STOCK"
        Me.TXT_Stock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Buy
        '
        Me.TXT_Buy.AutoEllipsis = True
        Me.TXT_Buy.BackColor = System.Drawing.Color.Black
        Me.TXT_Buy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_Buy.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Buy.ForeColor = System.Drawing.Color.White
        Me.TXT_Buy.Location = New System.Drawing.Point(321, 18)
        Me.TXT_Buy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Buy.Name = "TXT_Buy"
        Me.TXT_Buy.Size = New System.Drawing.Size(74, 20)
        Me.TXT_Buy.TabIndex = 393
        Me.TXT_Buy.Text = "BUY"
        Me.TXT_Buy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Sell
        '
        Me.TXT_Sell.AutoEllipsis = True
        Me.TXT_Sell.BackColor = System.Drawing.Color.Black
        Me.TXT_Sell.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_Sell.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Sell.ForeColor = System.Drawing.Color.White
        Me.TXT_Sell.Location = New System.Drawing.Point(239, 18)
        Me.TXT_Sell.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Sell.Name = "TXT_Sell"
        Me.TXT_Sell.Size = New System.Drawing.Size(74, 20)
        Me.TXT_Sell.TabIndex = 392
        Me.TXT_Sell.Text = "SELL"
        Me.TXT_Sell.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Commodity
        '
        Me.TXT_Commodity.AutoEllipsis = True
        Me.TXT_Commodity.BackColor = System.Drawing.Color.Black
        Me.TXT_Commodity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_Commodity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Commodity.ForeColor = System.Drawing.Color.White
        Me.TXT_Commodity.Location = New System.Drawing.Point(4, 18)
        Me.TXT_Commodity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Commodity.Name = "TXT_Commodity"
        Me.TXT_Commodity.Size = New System.Drawing.Size(227, 20)
        Me.TXT_Commodity.TabIndex = 391
        Me.TXT_Commodity.Text = "COMMODITY"
        Me.TXT_Commodity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(4, 10)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(604, 1)
        Me.Label6.TabIndex = 390
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Com_Highlight
        '
        Me.Com_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Com_Highlight.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Com_Highlight.ForeColor = System.Drawing.Color.Black
        Me.Com_Highlight.Location = New System.Drawing.Point(2, 54)
        Me.Com_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Com_Highlight.Name = "Com_Highlight"
        Me.Com_Highlight.Size = New System.Drawing.Size(591, 24)
        Me.Com_Highlight.TabIndex = 1469
        Me.Com_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_Categories
        '
        Me.LB_Categories.BackColor = System.Drawing.Color.Black
        Me.LB_Categories.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Categories.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Categories.ForeColor = System.Drawing.Color.White
        Me.LB_Categories.FormattingEnabled = True
        Me.LB_Categories.ItemHeight = 31
        Me.LB_Categories.Location = New System.Drawing.Point(12, 136)
        Me.LB_Categories.Name = "LB_Categories"
        Me.LB_Categories.Size = New System.Drawing.Size(612, 2)
        Me.LB_Categories.Sorted = True
        Me.LB_Categories.TabIndex = 2111
        '
        'BTN_SelectCategory
        '
        Me.BTN_SelectCategory.BackColor = System.Drawing.Color.Black
        Me.BTN_SelectCategory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SelectCategory.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SelectCategory.ForeColor = System.Drawing.Color.White
        Me.BTN_SelectCategory.Location = New System.Drawing.Point(12, 116)
        Me.BTN_SelectCategory.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_SelectCategory.Name = "BTN_SelectCategory"
        Me.BTN_SelectCategory.Size = New System.Drawing.Size(612, 29)
        Me.BTN_SelectCategory.TabIndex = 1467
        Me.BTN_SelectCategory.Text = "SELECT CATEGORY"
        Me.BTN_SelectCategory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SB_Commodities
        '
        Me.SB_Commodities.LargeChange = 1
        Me.SB_Commodities.Location = New System.Drawing.Point(608, 206)
        Me.SB_Commodities.Name = "SB_Commodities"
        Me.SB_Commodities.Size = New System.Drawing.Size(13, 514)
        Me.SB_Commodities.TabIndex = 1468
        '
        'BTN_SelectStation_WD3
        '
        Me.BTN_SelectStation_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_SelectStation_WD3.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_SelectStation_WD3.ForeColor = System.Drawing.Color.Black
        Me.BTN_SelectStation_WD3.Location = New System.Drawing.Point(594, 71)
        Me.BTN_SelectStation_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_SelectStation_WD3.Name = "BTN_SelectStation_WD3"
        Me.BTN_SelectStation_WD3.Size = New System.Drawing.Size(30, 27)
        Me.BTN_SelectStation_WD3.TabIndex = 2108
        Me.BTN_SelectStation_WD3.Text = "q"
        Me.BTN_SelectStation_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FRM_Markets
        '
        Me.FRM_Markets.BackColor = System.Drawing.Color.Black
        Me.FRM_Markets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Markets.Controls.Add(Me.Value_Distance5)
        Me.FRM_Markets.Controls.Add(Me.Value_Profit5)
        Me.FRM_Markets.Controls.Add(Me.Value_Distance4)
        Me.FRM_Markets.Controls.Add(Me.Value_Profit4)
        Me.FRM_Markets.Controls.Add(Me.Value_Distance3)
        Me.FRM_Markets.Controls.Add(Me.Value_Profit3)
        Me.FRM_Markets.Controls.Add(Me.Value_Distance2)
        Me.FRM_Markets.Controls.Add(Me.Value_Profit2)
        Me.FRM_Markets.Controls.Add(Me.Value_Distance1)
        Me.FRM_Markets.Controls.Add(Me.Value_Profit1)
        Me.FRM_Markets.Controls.Add(Me.BTN_Preview)
        Me.FRM_Markets.Controls.Add(Me.Value_Eco5)
        Me.FRM_Markets.Controls.Add(Me.PIC5)
        Me.FRM_Markets.Controls.Add(Me.Value_Market5)
        Me.FRM_Markets.Controls.Add(Me.Value_Eco4)
        Me.FRM_Markets.Controls.Add(Me.PIC4)
        Me.FRM_Markets.Controls.Add(Me.Value_Market4)
        Me.FRM_Markets.Controls.Add(Me.Value_Eco3)
        Me.FRM_Markets.Controls.Add(Me.PIC3)
        Me.FRM_Markets.Controls.Add(Me.Value_Market3)
        Me.FRM_Markets.Controls.Add(Me.Value_Eco2)
        Me.FRM_Markets.Controls.Add(Me.PIC2)
        Me.FRM_Markets.Controls.Add(Me.Value_Market2)
        Me.FRM_Markets.Controls.Add(Me.Value_Eco1)
        Me.FRM_Markets.Controls.Add(Me.PIC1)
        Me.FRM_Markets.Controls.Add(Me.Value_Market1)
        Me.FRM_Markets.Controls.Add(Me.Label187)
        Me.FRM_Markets.Controls.Add(Me.TXT_StationRank)
        Me.FRM_Markets.Controls.Add(Me.Station_Highlight)
        Me.FRM_Markets.Location = New System.Drawing.Point(631, 417)
        Me.FRM_Markets.Name = "FRM_Markets"
        Me.FRM_Markets.Size = New System.Drawing.Size(350, 312)
        Me.FRM_Markets.TabIndex = 2109
        '
        'Value_Distance5
        '
        Me.Value_Distance5.AutoEllipsis = True
        Me.Value_Distance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Distance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Distance5.ForeColor = System.Drawing.Color.White
        Me.Value_Distance5.Location = New System.Drawing.Point(265, 249)
        Me.Value_Distance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Distance5.Name = "Value_Distance5"
        Me.Value_Distance5.Size = New System.Drawing.Size(74, 20)
        Me.Value_Distance5.TabIndex = 1508
        Me.Value_Distance5.Text = "000.00 LY"
        Me.Value_Distance5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Profit5
        '
        Me.Value_Profit5.AutoEllipsis = True
        Me.Value_Profit5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Profit5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Profit5.ForeColor = System.Drawing.Color.Lime
        Me.Value_Profit5.Location = New System.Drawing.Point(269, 229)
        Me.Value_Profit5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Profit5.Name = "Value_Profit5"
        Me.Value_Profit5.Size = New System.Drawing.Size(70, 20)
        Me.Value_Profit5.TabIndex = 1505
        Me.Value_Profit5.Text = "+0.000"
        Me.Value_Profit5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Distance4
        '
        Me.Value_Distance4.AutoEllipsis = True
        Me.Value_Distance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Distance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Distance4.ForeColor = System.Drawing.Color.White
        Me.Value_Distance4.Location = New System.Drawing.Point(265, 203)
        Me.Value_Distance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Distance4.Name = "Value_Distance4"
        Me.Value_Distance4.Size = New System.Drawing.Size(74, 20)
        Me.Value_Distance4.TabIndex = 1503
        Me.Value_Distance4.Text = "000.00 LY"
        Me.Value_Distance4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Profit4
        '
        Me.Value_Profit4.AutoEllipsis = True
        Me.Value_Profit4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Profit4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Profit4.ForeColor = System.Drawing.Color.Lime
        Me.Value_Profit4.Location = New System.Drawing.Point(269, 183)
        Me.Value_Profit4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Profit4.Name = "Value_Profit4"
        Me.Value_Profit4.Size = New System.Drawing.Size(70, 20)
        Me.Value_Profit4.TabIndex = 1500
        Me.Value_Profit4.Text = "+0.000"
        Me.Value_Profit4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Distance3
        '
        Me.Value_Distance3.AutoEllipsis = True
        Me.Value_Distance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Distance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Distance3.ForeColor = System.Drawing.Color.White
        Me.Value_Distance3.Location = New System.Drawing.Point(265, 157)
        Me.Value_Distance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Distance3.Name = "Value_Distance3"
        Me.Value_Distance3.Size = New System.Drawing.Size(74, 20)
        Me.Value_Distance3.TabIndex = 1498
        Me.Value_Distance3.Text = "000.00 LY"
        Me.Value_Distance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Profit3
        '
        Me.Value_Profit3.AutoEllipsis = True
        Me.Value_Profit3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Profit3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Profit3.ForeColor = System.Drawing.Color.Lime
        Me.Value_Profit3.Location = New System.Drawing.Point(269, 137)
        Me.Value_Profit3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Profit3.Name = "Value_Profit3"
        Me.Value_Profit3.Size = New System.Drawing.Size(70, 20)
        Me.Value_Profit3.TabIndex = 1495
        Me.Value_Profit3.Text = "+0.000"
        Me.Value_Profit3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Distance2
        '
        Me.Value_Distance2.AutoEllipsis = True
        Me.Value_Distance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Distance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Distance2.ForeColor = System.Drawing.Color.White
        Me.Value_Distance2.Location = New System.Drawing.Point(265, 111)
        Me.Value_Distance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Distance2.Name = "Value_Distance2"
        Me.Value_Distance2.Size = New System.Drawing.Size(74, 20)
        Me.Value_Distance2.TabIndex = 1493
        Me.Value_Distance2.Text = "000.00 LY"
        Me.Value_Distance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Profit2
        '
        Me.Value_Profit2.AutoEllipsis = True
        Me.Value_Profit2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Profit2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Profit2.ForeColor = System.Drawing.Color.Lime
        Me.Value_Profit2.Location = New System.Drawing.Point(269, 91)
        Me.Value_Profit2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Profit2.Name = "Value_Profit2"
        Me.Value_Profit2.Size = New System.Drawing.Size(70, 20)
        Me.Value_Profit2.TabIndex = 1490
        Me.Value_Profit2.Text = "+0.000"
        Me.Value_Profit2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Distance1
        '
        Me.Value_Distance1.AutoEllipsis = True
        Me.Value_Distance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Distance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Distance1.ForeColor = System.Drawing.Color.White
        Me.Value_Distance1.Location = New System.Drawing.Point(265, 65)
        Me.Value_Distance1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Distance1.Name = "Value_Distance1"
        Me.Value_Distance1.Size = New System.Drawing.Size(74, 20)
        Me.Value_Distance1.TabIndex = 1488
        Me.Value_Distance1.Text = "000.00 LY"
        Me.Value_Distance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Profit1
        '
        Me.Value_Profit1.AutoEllipsis = True
        Me.Value_Profit1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Profit1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Profit1.ForeColor = System.Drawing.Color.Lime
        Me.Value_Profit1.Location = New System.Drawing.Point(269, 45)
        Me.Value_Profit1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Profit1.Name = "Value_Profit1"
        Me.Value_Profit1.Size = New System.Drawing.Size(70, 20)
        Me.Value_Profit1.TabIndex = 1470
        Me.Value_Profit1.Text = "+0.000"
        Me.Value_Profit1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_Preview
        '
        Me.BTN_Preview.BackColor = System.Drawing.Color.Black
        Me.BTN_Preview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Preview.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Preview.ForeColor = System.Drawing.Color.White
        Me.BTN_Preview.Location = New System.Drawing.Point(7, 277)
        Me.BTN_Preview.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Preview.Name = "BTN_Preview"
        Me.BTN_Preview.Size = New System.Drawing.Size(332, 29)
        Me.BTN_Preview.TabIndex = 2110
        Me.BTN_Preview.Text = "PREVIEW MARKET"
        Me.BTN_Preview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Eco5
        '
        Me.Value_Eco5.AutoEllipsis = True
        Me.Value_Eco5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Eco5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Eco5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Eco5.Location = New System.Drawing.Point(54, 249)
        Me.Value_Eco5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Eco5.Name = "Value_Eco5"
        Me.Value_Eco5.Size = New System.Drawing.Size(220, 20)
        Me.Value_Eco5.TabIndex = 1507
        Me.Value_Eco5.Text = "ECONOMY"
        Me.Value_Eco5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Market5
        '
        Me.Value_Market5.AutoEllipsis = True
        Me.Value_Market5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Market5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Market5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Market5.Location = New System.Drawing.Point(54, 229)
        Me.Value_Market5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Market5.Name = "Value_Market5"
        Me.Value_Market5.Size = New System.Drawing.Size(220, 20)
        Me.Value_Market5.TabIndex = 1504
        Me.Value_Market5.Text = "MARKET NAME"
        Me.Value_Market5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Eco4
        '
        Me.Value_Eco4.AutoEllipsis = True
        Me.Value_Eco4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Eco4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Eco4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Eco4.Location = New System.Drawing.Point(54, 203)
        Me.Value_Eco4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Eco4.Name = "Value_Eco4"
        Me.Value_Eco4.Size = New System.Drawing.Size(220, 20)
        Me.Value_Eco4.TabIndex = 1502
        Me.Value_Eco4.Text = "ECONOMY"
        Me.Value_Eco4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Market4
        '
        Me.Value_Market4.AutoEllipsis = True
        Me.Value_Market4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Market4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Market4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Market4.Location = New System.Drawing.Point(54, 183)
        Me.Value_Market4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Market4.Name = "Value_Market4"
        Me.Value_Market4.Size = New System.Drawing.Size(220, 20)
        Me.Value_Market4.TabIndex = 1499
        Me.Value_Market4.Text = "MARKET NAME"
        Me.Value_Market4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Eco3
        '
        Me.Value_Eco3.AutoEllipsis = True
        Me.Value_Eco3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Eco3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Eco3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Eco3.Location = New System.Drawing.Point(54, 157)
        Me.Value_Eco3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Eco3.Name = "Value_Eco3"
        Me.Value_Eco3.Size = New System.Drawing.Size(220, 20)
        Me.Value_Eco3.TabIndex = 1497
        Me.Value_Eco3.Text = "ECONOMY"
        Me.Value_Eco3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Market3
        '
        Me.Value_Market3.AutoEllipsis = True
        Me.Value_Market3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Market3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Market3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Market3.Location = New System.Drawing.Point(54, 137)
        Me.Value_Market3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Market3.Name = "Value_Market3"
        Me.Value_Market3.Size = New System.Drawing.Size(220, 20)
        Me.Value_Market3.TabIndex = 1494
        Me.Value_Market3.Text = "MARKET NAME"
        Me.Value_Market3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Eco2
        '
        Me.Value_Eco2.AutoEllipsis = True
        Me.Value_Eco2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Eco2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Eco2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Eco2.Location = New System.Drawing.Point(54, 111)
        Me.Value_Eco2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Eco2.Name = "Value_Eco2"
        Me.Value_Eco2.Size = New System.Drawing.Size(220, 20)
        Me.Value_Eco2.TabIndex = 1492
        Me.Value_Eco2.Text = "ECONOMY"
        Me.Value_Eco2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Market2
        '
        Me.Value_Market2.AutoEllipsis = True
        Me.Value_Market2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Market2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Market2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Market2.Location = New System.Drawing.Point(54, 91)
        Me.Value_Market2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Market2.Name = "Value_Market2"
        Me.Value_Market2.Size = New System.Drawing.Size(220, 20)
        Me.Value_Market2.TabIndex = 1489
        Me.Value_Market2.Text = "MARKET NAME"
        Me.Value_Market2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Eco1
        '
        Me.Value_Eco1.AutoEllipsis = True
        Me.Value_Eco1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Eco1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Eco1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Eco1.Location = New System.Drawing.Point(54, 65)
        Me.Value_Eco1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Eco1.Name = "Value_Eco1"
        Me.Value_Eco1.Size = New System.Drawing.Size(220, 20)
        Me.Value_Eco1.TabIndex = 1487
        Me.Value_Eco1.Text = "ECONOMY"
        Me.Value_Eco1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Market1
        '
        Me.Value_Market1.AutoEllipsis = True
        Me.Value_Market1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Market1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Market1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Market1.Location = New System.Drawing.Point(54, 45)
        Me.Value_Market1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Market1.Name = "Value_Market1"
        Me.Value_Market1.Size = New System.Drawing.Size(220, 20)
        Me.Value_Market1.TabIndex = 1470
        Me.Value_Market1.Text = "MARKET NAME"
        Me.Value_Market1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label187
        '
        Me.Label187.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label187.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.Black
        Me.Label187.Location = New System.Drawing.Point(7, 39)
        Me.Label187.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(332, 1)
        Me.Label187.TabIndex = 1485
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_StationRank
        '
        Me.TXT_StationRank.AutoEllipsis = True
        Me.TXT_StationRank.BackColor = System.Drawing.Color.Black
        Me.TXT_StationRank.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StationRank.ForeColor = System.Drawing.Color.White
        Me.TXT_StationRank.Location = New System.Drawing.Point(3, 12)
        Me.TXT_StationRank.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StationRank.Name = "TXT_StationRank"
        Me.TXT_StationRank.Size = New System.Drawing.Size(332, 30)
        Me.TXT_StationRank.TabIndex = 1486
        Me.TXT_StationRank.Text = "SELECT A TRADE MARKET"
        Me.TXT_StationRank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Station_Highlight
        '
        Me.Station_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Station_Highlight.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Station_Highlight.ForeColor = System.Drawing.Color.Black
        Me.Station_Highlight.Location = New System.Drawing.Point(52, 43)
        Me.Station_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Station_Highlight.Name = "Station_Highlight"
        Me.Station_Highlight.Size = New System.Drawing.Size(290, 44)
        Me.Station_Highlight.TabIndex = 1491
        Me.Station_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_Markets
        '
        Me.LB_Markets.BackColor = System.Drawing.Color.Black
        Me.LB_Markets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Markets.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Markets.ForeColor = System.Drawing.Color.White
        Me.LB_Markets.FormattingEnabled = True
        Me.LB_Markets.ItemHeight = 31
        Me.LB_Markets.Location = New System.Drawing.Point(142, 101)
        Me.LB_Markets.Name = "LB_Markets"
        Me.LB_Markets.Size = New System.Drawing.Size(482, 2)
        Me.LB_Markets.Sorted = True
        Me.LB_Markets.TabIndex = 2110
        '
        'TXT_ComMarket
        '
        Me.TXT_ComMarket.AutoEllipsis = True
        Me.TXT_ComMarket.BackColor = System.Drawing.Color.Black
        Me.TXT_ComMarket.Font = New System.Drawing.Font("Sintony", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ComMarket.ForeColor = System.Drawing.Color.White
        Me.TXT_ComMarket.Location = New System.Drawing.Point(142, 31)
        Me.TXT_ComMarket.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ComMarket.Name = "TXT_ComMarket"
        Me.TXT_ComMarket.Size = New System.Drawing.Size(477, 35)
        Me.TXT_ComMarket.TabIndex = 2112
        Me.TXT_ComMarket.Text = "COMMODITIES MARKET"
        Me.TXT_ComMarket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PIC5
        '
        Me.PIC5.BackColor = System.Drawing.Color.Black
        Me.PIC5.Location = New System.Drawing.Point(7, 229)
        Me.PIC5.Name = "PIC5"
        Me.PIC5.Size = New System.Drawing.Size(40, 40)
        Me.PIC5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC5.TabIndex = 1506
        Me.PIC5.TabStop = False
        '
        'PIC4
        '
        Me.PIC4.BackColor = System.Drawing.Color.Black
        Me.PIC4.Location = New System.Drawing.Point(7, 183)
        Me.PIC4.Name = "PIC4"
        Me.PIC4.Size = New System.Drawing.Size(40, 40)
        Me.PIC4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC4.TabIndex = 1501
        Me.PIC4.TabStop = False
        '
        'PIC3
        '
        Me.PIC3.BackColor = System.Drawing.Color.Black
        Me.PIC3.Location = New System.Drawing.Point(7, 137)
        Me.PIC3.Name = "PIC3"
        Me.PIC3.Size = New System.Drawing.Size(40, 40)
        Me.PIC3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC3.TabIndex = 1496
        Me.PIC3.TabStop = False
        '
        'PIC2
        '
        Me.PIC2.BackColor = System.Drawing.Color.Black
        Me.PIC2.Location = New System.Drawing.Point(7, 91)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(40, 40)
        Me.PIC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC2.TabIndex = 1491
        Me.PIC2.TabStop = False
        '
        'PIC1
        '
        Me.PIC1.BackColor = System.Drawing.Color.Black
        Me.PIC1.Location = New System.Drawing.Point(7, 45)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(40, 40)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC1.TabIndex = 1486
        Me.PIC1.TabStop = False
        '
        'BTN_ExpandList
        '
        Me.BTN_ExpandList.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ExpandList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ExpandList.Image = My.Resources.Resources.ICO_Plus
        Me.BTN_ExpandList.Location = New System.Drawing.Point(587, 18)
        Me.BTN_ExpandList.Name = "BTN_ExpandList"
        Me.BTN_ExpandList.Size = New System.Drawing.Size(20, 20)
        Me.BTN_ExpandList.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_ExpandList.TabIndex = 1486
        Me.BTN_ExpandList.TabStop = False
        '
        'PIC_Station
        '
        Me.PIC_Station.BackColor = System.Drawing.Color.Black
        Me.PIC_Station.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC_Station.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Station.Location = New System.Drawing.Point(12, 31)
        Me.PIC_Station.Name = "PIC_Station"
        Me.PIC_Station.Size = New System.Drawing.Size(128, 72)
        Me.PIC_Station.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Station.TabIndex = 1463
        Me.PIC_Station.TabStop = False
        '
        'IMG_Category
        '
        Me.IMG_Category.BackColor = System.Drawing.Color.Black
        Me.IMG_Category.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG_Category.Location = New System.Drawing.Point(12, 12)
        Me.IMG_Category.Name = "IMG_Category"
        Me.IMG_Category.Size = New System.Drawing.Size(50, 51)
        Me.IMG_Category.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG_Category.TabIndex = 1446
        Me.IMG_Category.TabStop = False
        '
        'Panel_Commodities
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Magenta
        Me.ClientSize = New System.Drawing.Size(993, 744)
        Me.Controls.Add(Me.TXT_ComMarket)
        Me.Controls.Add(Me.LB_Categories)
        Me.Controls.Add(Me.LB_Markets)
        Me.Controls.Add(Me.FRM_Markets)
        Me.Controls.Add(Me.BTN_SelectStation_WD3)
        Me.Controls.Add(Me.SB_Commodities)
        Me.Controls.Add(Me.BTN_SelectCategory)
        Me.Controls.Add(Me.FRM_Commodities)
        Me.Controls.Add(Me.BTN_SelectStation)
        Me.Controls.Add(Me.PIC_Station)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.FRM_Info)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.Panel_Info)
        Me.Controls.Add(Me.Commodities_Background)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Panel_Commodities"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Tag = "993; 744"
        Me.Text = "Panel_Commodities"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Magenta
        Me.FRM_Info.ResumeLayout(False)
        Me.FRM_Commodities.ResumeLayout(False)
        Me.FRM_Markets.ResumeLayout(False)
        CType(Me.PIC5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_ExpandList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Station, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMG_Category, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
