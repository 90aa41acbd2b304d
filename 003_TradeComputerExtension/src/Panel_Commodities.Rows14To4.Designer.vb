Partial Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.Sell_Ind14.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind14.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind14.Location = New System.Drawing.Point(310, 394)
        Me.Sell_Ind14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind14.Name = "Sell_Ind14"
        Me.Sell_Ind14.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind14.TabIndex = 804
        Me.Sell_Ind14.Text = "$"
        Me.Sell_Ind14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind14
        '
        Me.Buy_Ind14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind14.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind14.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind14.Location = New System.Drawing.Point(392, 394)
        Me.Buy_Ind14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind14.Name = "Buy_Ind14"
        Me.Buy_Ind14.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind14.TabIndex = 805
        Me.Buy_Ind14.Text = "$"
        Me.Buy_Ind14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind14
        '
        Me.Stock_Ind14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind14.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind14.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind14.Location = New System.Drawing.Point(485, 394)
        Me.Stock_Ind14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind14.Name = "Stock_Ind14"
        Me.Stock_Ind14.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind14.TabIndex = 806
        Me.Stock_Ind14.Text = "$"
        Me.Stock_Ind14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock14
        '
        Me.Stock14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock14.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock14.Location = New System.Drawing.Point(403, 394)
        Me.Stock14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock14.Name = "Stock14"
        Me.Stock14.Size = New System.Drawing.Size(85, 20)
        Me.Stock14.TabIndex = 802
        Me.Stock14.Text = "00.000.000"
        Me.Stock14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average14
        '
        Me.Average14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average14.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average14.Location = New System.Drawing.Point(496, 394)
        Me.Average14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average14.Name = "Average14"
        Me.Average14.Size = New System.Drawing.Size(85, 20)
        Me.Average14.TabIndex = 803
        Me.Average14.Text = "000.000"
        Me.Average14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy14
        '
        Me.Buy14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy14.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy14.Location = New System.Drawing.Point(321, 394)
        Me.Buy14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy14.Name = "Buy14"
        Me.Buy14.Size = New System.Drawing.Size(74, 20)
        Me.Buy14.TabIndex = 801
        Me.Buy14.Text = "000.000"
        Me.Buy14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell14
        '
        Me.Sell14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell14.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell14.Location = New System.Drawing.Point(239, 394)
        Me.Sell14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell14.Name = "Sell14"
        Me.Sell14.Size = New System.Drawing.Size(74, 20)
        Me.Sell14.TabIndex = 800
        Me.Sell14.Text = "000.000"
        Me.Sell14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name14
        '
        Me.Name14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name14.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name14.Location = New System.Drawing.Point(4, 394)
        Me.Name14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name14.Name = "Name14"
        Me.Name14.Size = New System.Drawing.Size(587, 20)
        Me.Name14.TabIndex = 799
        Me.Name14.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind13
        '
        Me.Sell_Ind13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind13.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind13.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind13.Location = New System.Drawing.Point(310, 368)
        Me.Sell_Ind13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind13.Name = "Sell_Ind13"
        Me.Sell_Ind13.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind13.TabIndex = 795
        Me.Sell_Ind13.Text = "$"
        Me.Sell_Ind13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind13
        '
        Me.Buy_Ind13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind13.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind13.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind13.Location = New System.Drawing.Point(392, 368)
        Me.Buy_Ind13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind13.Name = "Buy_Ind13"
        Me.Buy_Ind13.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind13.TabIndex = 796
        Me.Buy_Ind13.Text = "$"
        Me.Buy_Ind13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind13
        '
        Me.Stock_Ind13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind13.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind13.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind13.Location = New System.Drawing.Point(485, 368)
        Me.Stock_Ind13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind13.Name = "Stock_Ind13"
        Me.Stock_Ind13.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind13.TabIndex = 797
        Me.Stock_Ind13.Text = "$"
        Me.Stock_Ind13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock13
        '
        Me.Stock13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock13.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock13.Location = New System.Drawing.Point(403, 368)
        Me.Stock13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock13.Name = "Stock13"
        Me.Stock13.Size = New System.Drawing.Size(85, 20)
        Me.Stock13.TabIndex = 793
        Me.Stock13.Text = "00.000.000"
        Me.Stock13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average13
        '
        Me.Average13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average13.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average13.Location = New System.Drawing.Point(496, 368)
        Me.Average13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average13.Name = "Average13"
        Me.Average13.Size = New System.Drawing.Size(85, 20)
        Me.Average13.TabIndex = 794
        Me.Average13.Text = "000.000"
        Me.Average13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy13
        '
        Me.Buy13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy13.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy13.Location = New System.Drawing.Point(321, 368)
        Me.Buy13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy13.Name = "Buy13"
        Me.Buy13.Size = New System.Drawing.Size(74, 20)
        Me.Buy13.TabIndex = 792
        Me.Buy13.Text = "000.000"
        Me.Buy13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell13
        '
        Me.Sell13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell13.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell13.Location = New System.Drawing.Point(239, 368)
        Me.Sell13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell13.Name = "Sell13"
        Me.Sell13.Size = New System.Drawing.Size(74, 20)
        Me.Sell13.TabIndex = 791
        Me.Sell13.Text = "000.000"
        Me.Sell13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name13
        '
        Me.Name13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name13.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name13.Location = New System.Drawing.Point(4, 368)
        Me.Name13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name13.Name = "Name13"
        Me.Name13.Size = New System.Drawing.Size(587, 20)
        Me.Name13.TabIndex = 790
        Me.Name13.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind12
        '
        Me.Sell_Ind12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind12.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind12.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind12.Location = New System.Drawing.Point(310, 342)
        Me.Sell_Ind12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind12.Name = "Sell_Ind12"
        Me.Sell_Ind12.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind12.TabIndex = 786
        Me.Sell_Ind12.Text = "$"
        Me.Sell_Ind12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind12
        '
        Me.Buy_Ind12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind12.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind12.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind12.Location = New System.Drawing.Point(392, 342)
        Me.Buy_Ind12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind12.Name = "Buy_Ind12"
        Me.Buy_Ind12.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind12.TabIndex = 787
        Me.Buy_Ind12.Text = "$"
        Me.Buy_Ind12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind12
        '
        Me.Stock_Ind12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind12.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind12.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind12.Location = New System.Drawing.Point(485, 342)
        Me.Stock_Ind12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind12.Name = "Stock_Ind12"
        Me.Stock_Ind12.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind12.TabIndex = 788
        Me.Stock_Ind12.Text = "$"
        Me.Stock_Ind12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock12
        '
        Me.Stock12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock12.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock12.Location = New System.Drawing.Point(403, 342)
        Me.Stock12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock12.Name = "Stock12"
        Me.Stock12.Size = New System.Drawing.Size(85, 20)
        Me.Stock12.TabIndex = 784
        Me.Stock12.Text = "00.000.000"
        Me.Stock12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average12
        '
        Me.Average12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average12.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average12.Location = New System.Drawing.Point(496, 342)
        Me.Average12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average12.Name = "Average12"
        Me.Average12.Size = New System.Drawing.Size(85, 20)
        Me.Average12.TabIndex = 785
        Me.Average12.Text = "000.000"
        Me.Average12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy12
        '
        Me.Buy12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy12.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy12.Location = New System.Drawing.Point(321, 342)
        Me.Buy12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy12.Name = "Buy12"
        Me.Buy12.Size = New System.Drawing.Size(74, 20)
        Me.Buy12.TabIndex = 783
        Me.Buy12.Text = "000.000"
        Me.Buy12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell12
        '
        Me.Sell12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell12.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell12.Location = New System.Drawing.Point(239, 342)
        Me.Sell12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell12.Name = "Sell12"
        Me.Sell12.Size = New System.Drawing.Size(74, 20)
        Me.Sell12.TabIndex = 782
        Me.Sell12.Text = "000.000"
        Me.Sell12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name12
        '
        Me.Name12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name12.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name12.Location = New System.Drawing.Point(4, 342)
        Me.Name12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name12.Name = "Name12"
        Me.Name12.Size = New System.Drawing.Size(587, 20)
        Me.Name12.TabIndex = 781
        Me.Name12.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind11
        '
        Me.Sell_Ind11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind11.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind11.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind11.Location = New System.Drawing.Point(310, 316)
        Me.Sell_Ind11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind11.Name = "Sell_Ind11"
        Me.Sell_Ind11.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind11.TabIndex = 777
        Me.Sell_Ind11.Text = "$"
        Me.Sell_Ind11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind11
        '
        Me.Buy_Ind11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind11.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind11.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind11.Location = New System.Drawing.Point(392, 316)
        Me.Buy_Ind11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind11.Name = "Buy_Ind11"
        Me.Buy_Ind11.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind11.TabIndex = 778
        Me.Buy_Ind11.Text = "$"
        Me.Buy_Ind11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind11
        '
        Me.Stock_Ind11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind11.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind11.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind11.Location = New System.Drawing.Point(485, 316)
        Me.Stock_Ind11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind11.Name = "Stock_Ind11"
        Me.Stock_Ind11.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind11.TabIndex = 779
        Me.Stock_Ind11.Text = "$"
        Me.Stock_Ind11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock11
        '
        Me.Stock11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock11.Location = New System.Drawing.Point(403, 316)
        Me.Stock11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock11.Name = "Stock11"
        Me.Stock11.Size = New System.Drawing.Size(85, 20)
        Me.Stock11.TabIndex = 775
        Me.Stock11.Text = "00.000.000"
        Me.Stock11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average11
        '
        Me.Average11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average11.Location = New System.Drawing.Point(496, 316)
        Me.Average11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average11.Name = "Average11"
        Me.Average11.Size = New System.Drawing.Size(85, 20)
        Me.Average11.TabIndex = 776
        Me.Average11.Text = "000.000"
        Me.Average11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy11
        '
        Me.Buy11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy11.Location = New System.Drawing.Point(321, 316)
        Me.Buy11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy11.Name = "Buy11"
        Me.Buy11.Size = New System.Drawing.Size(74, 20)
        Me.Buy11.TabIndex = 774
        Me.Buy11.Text = "000.000"
        Me.Buy11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell11
        '
        Me.Sell11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell11.Location = New System.Drawing.Point(239, 316)
        Me.Sell11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell11.Name = "Sell11"
        Me.Sell11.Size = New System.Drawing.Size(74, 20)
        Me.Sell11.TabIndex = 773
        Me.Sell11.Text = "000.000"
        Me.Sell11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name11
        '
        Me.Name11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name11.Location = New System.Drawing.Point(4, 316)
        Me.Name11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name11.Name = "Name11"
        Me.Name11.Size = New System.Drawing.Size(587, 20)
        Me.Name11.TabIndex = 772
        Me.Name11.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind10
        '
        Me.Sell_Ind10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind10.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind10.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind10.Location = New System.Drawing.Point(310, 290)
        Me.Sell_Ind10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind10.Name = "Sell_Ind10"
        Me.Sell_Ind10.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind10.TabIndex = 768
        Me.Sell_Ind10.Text = "$"
        Me.Sell_Ind10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind10
        '
        Me.Buy_Ind10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind10.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind10.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind10.Location = New System.Drawing.Point(392, 290)
        Me.Buy_Ind10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind10.Name = "Buy_Ind10"
        Me.Buy_Ind10.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind10.TabIndex = 769
        Me.Buy_Ind10.Text = "$"
        Me.Buy_Ind10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind10
        '
        Me.Stock_Ind10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind10.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind10.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind10.Location = New System.Drawing.Point(485, 290)
        Me.Stock_Ind10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind10.Name = "Stock_Ind10"
        Me.Stock_Ind10.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind10.TabIndex = 770
        Me.Stock_Ind10.Text = "$"
        Me.Stock_Ind10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock10
        '
        Me.Stock10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock10.Location = New System.Drawing.Point(403, 290)
        Me.Stock10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock10.Name = "Stock10"
        Me.Stock10.Size = New System.Drawing.Size(85, 20)
        Me.Stock10.TabIndex = 766
        Me.Stock10.Text = "00.000.000"
        Me.Stock10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average10
        '
        Me.Average10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average10.Location = New System.Drawing.Point(496, 290)
        Me.Average10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average10.Name = "Average10"
        Me.Average10.Size = New System.Drawing.Size(85, 20)
        Me.Average10.TabIndex = 767
        Me.Average10.Text = "000.000"
        Me.Average10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy10
        '
        Me.Buy10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy10.Location = New System.Drawing.Point(321, 290)
        Me.Buy10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy10.Name = "Buy10"
        Me.Buy10.Size = New System.Drawing.Size(74, 20)
        Me.Buy10.TabIndex = 765
        Me.Buy10.Text = "000.000"
        Me.Buy10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell10
        '
        Me.Sell10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell10.Location = New System.Drawing.Point(239, 290)
        Me.Sell10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell10.Name = "Sell10"
        Me.Sell10.Size = New System.Drawing.Size(74, 20)
        Me.Sell10.TabIndex = 764
        Me.Sell10.Text = "000.000"
        Me.Sell10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name10
        '
        Me.Name10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name10.Location = New System.Drawing.Point(4, 290)
        Me.Name10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name10.Name = "Name10"
        Me.Name10.Size = New System.Drawing.Size(587, 20)
        Me.Name10.TabIndex = 763
        Me.Name10.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind9
        '
        Me.Sell_Ind9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind9.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind9.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind9.Location = New System.Drawing.Point(310, 264)
        Me.Sell_Ind9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind9.Name = "Sell_Ind9"
        Me.Sell_Ind9.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind9.TabIndex = 759
        Me.Sell_Ind9.Text = "$"
        Me.Sell_Ind9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind9
        '
        Me.Buy_Ind9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind9.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind9.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind9.Location = New System.Drawing.Point(392, 264)
        Me.Buy_Ind9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind9.Name = "Buy_Ind9"
        Me.Buy_Ind9.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind9.TabIndex = 760
        Me.Buy_Ind9.Text = "$"
        Me.Buy_Ind9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind9
        '
        Me.Stock_Ind9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind9.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind9.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind9.Location = New System.Drawing.Point(485, 264)
        Me.Stock_Ind9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind9.Name = "Stock_Ind9"
        Me.Stock_Ind9.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind9.TabIndex = 761
        Me.Stock_Ind9.Text = "$"
        Me.Stock_Ind9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock9
        '
        Me.Stock9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock9.Location = New System.Drawing.Point(403, 264)
        Me.Stock9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock9.Name = "Stock9"
        Me.Stock9.Size = New System.Drawing.Size(85, 20)
        Me.Stock9.TabIndex = 757
        Me.Stock9.Text = "00.000.000"
        Me.Stock9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average9
        '
        Me.Average9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average9.Location = New System.Drawing.Point(496, 264)
        Me.Average9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average9.Name = "Average9"
        Me.Average9.Size = New System.Drawing.Size(85, 20)
        Me.Average9.TabIndex = 758
        Me.Average9.Text = "000.000"
        Me.Average9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy9
        '
        Me.Buy9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy9.Location = New System.Drawing.Point(321, 264)
        Me.Buy9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy9.Name = "Buy9"
        Me.Buy9.Size = New System.Drawing.Size(74, 20)
        Me.Buy9.TabIndex = 756
        Me.Buy9.Text = "000.000"
        Me.Buy9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell9
        '
        Me.Sell9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell9.Location = New System.Drawing.Point(239, 264)
        Me.Sell9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell9.Name = "Sell9"
        Me.Sell9.Size = New System.Drawing.Size(74, 20)
        Me.Sell9.TabIndex = 755
        Me.Sell9.Text = "000.000"
        Me.Sell9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name9
        '
        Me.Name9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name9.Location = New System.Drawing.Point(4, 264)
        Me.Name9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name9.Name = "Name9"
        Me.Name9.Size = New System.Drawing.Size(587, 20)
        Me.Name9.TabIndex = 754
        Me.Name9.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind8
        '
        Me.Sell_Ind8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind8.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind8.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind8.Location = New System.Drawing.Point(310, 238)
        Me.Sell_Ind8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind8.Name = "Sell_Ind8"
        Me.Sell_Ind8.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind8.TabIndex = 750
        Me.Sell_Ind8.Text = "$"
        Me.Sell_Ind8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind8
        '
        Me.Buy_Ind8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind8.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind8.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind8.Location = New System.Drawing.Point(392, 238)
        Me.Buy_Ind8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind8.Name = "Buy_Ind8"
        Me.Buy_Ind8.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind8.TabIndex = 751
        Me.Buy_Ind8.Text = "$"
        Me.Buy_Ind8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind8
        '
        Me.Stock_Ind8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind8.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind8.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind8.Location = New System.Drawing.Point(485, 238)
        Me.Stock_Ind8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind8.Name = "Stock_Ind8"
        Me.Stock_Ind8.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind8.TabIndex = 752
        Me.Stock_Ind8.Text = "$"
        Me.Stock_Ind8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock8
        '
        Me.Stock8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock8.Location = New System.Drawing.Point(403, 238)
        Me.Stock8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock8.Name = "Stock8"
        Me.Stock8.Size = New System.Drawing.Size(85, 20)
        Me.Stock8.TabIndex = 748
        Me.Stock8.Text = "00.000.000"
        Me.Stock8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average8
        '
        Me.Average8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average8.Location = New System.Drawing.Point(496, 238)
        Me.Average8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average8.Name = "Average8"
        Me.Average8.Size = New System.Drawing.Size(85, 20)
        Me.Average8.TabIndex = 749
        Me.Average8.Text = "000.000"
        Me.Average8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy8
        '
        Me.Buy8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy8.Location = New System.Drawing.Point(321, 238)
        Me.Buy8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy8.Name = "Buy8"
        Me.Buy8.Size = New System.Drawing.Size(74, 20)
        Me.Buy8.TabIndex = 747
        Me.Buy8.Text = "000.000"
        Me.Buy8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell8
        '
        Me.Sell8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell8.Location = New System.Drawing.Point(239, 238)
        Me.Sell8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell8.Name = "Sell8"
        Me.Sell8.Size = New System.Drawing.Size(74, 20)
        Me.Sell8.TabIndex = 746
        Me.Sell8.Text = "000.000"
        Me.Sell8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name8
        '
        Me.Name8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name8.Location = New System.Drawing.Point(4, 238)
        Me.Name8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name8.Name = "Name8"
        Me.Name8.Size = New System.Drawing.Size(587, 20)
        Me.Name8.TabIndex = 745
        Me.Name8.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind7
        '
        Me.Sell_Ind7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind7.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind7.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind7.Location = New System.Drawing.Point(310, 212)
        Me.Sell_Ind7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind7.Name = "Sell_Ind7"
        Me.Sell_Ind7.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind7.TabIndex = 741
        Me.Sell_Ind7.Text = "$"
        Me.Sell_Ind7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind7
        '
        Me.Buy_Ind7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind7.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind7.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind7.Location = New System.Drawing.Point(392, 212)
        Me.Buy_Ind7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind7.Name = "Buy_Ind7"
        Me.Buy_Ind7.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind7.TabIndex = 742
        Me.Buy_Ind7.Text = "$"
        Me.Buy_Ind7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind7
        '
        Me.Stock_Ind7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind7.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind7.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind7.Location = New System.Drawing.Point(485, 212)
        Me.Stock_Ind7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind7.Name = "Stock_Ind7"
        Me.Stock_Ind7.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind7.TabIndex = 743
        Me.Stock_Ind7.Text = "$"
        Me.Stock_Ind7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock7
        '
        Me.Stock7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock7.Location = New System.Drawing.Point(403, 212)
        Me.Stock7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock7.Name = "Stock7"
        Me.Stock7.Size = New System.Drawing.Size(85, 20)
        Me.Stock7.TabIndex = 739
        Me.Stock7.Text = "00.000.000"
        Me.Stock7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average7
        '
        Me.Average7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average7.Location = New System.Drawing.Point(496, 212)
        Me.Average7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average7.Name = "Average7"
        Me.Average7.Size = New System.Drawing.Size(85, 20)
        Me.Average7.TabIndex = 740
        Me.Average7.Text = "000.000"
        Me.Average7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy7
        '
        Me.Buy7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy7.Location = New System.Drawing.Point(321, 212)
        Me.Buy7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy7.Name = "Buy7"
        Me.Buy7.Size = New System.Drawing.Size(74, 20)
        Me.Buy7.TabIndex = 738
        Me.Buy7.Text = "000.000"
        Me.Buy7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell7
        '
        Me.Sell7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell7.Location = New System.Drawing.Point(239, 212)
        Me.Sell7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell7.Name = "Sell7"
        Me.Sell7.Size = New System.Drawing.Size(74, 20)
        Me.Sell7.TabIndex = 737
        Me.Sell7.Text = "000.000"
        Me.Sell7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name7
        '
        Me.Name7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name7.Location = New System.Drawing.Point(4, 212)
        Me.Name7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name7.Name = "Name7"
        Me.Name7.Size = New System.Drawing.Size(587, 20)
        Me.Name7.TabIndex = 736
        Me.Name7.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind6
        '
        Me.Sell_Ind6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind6.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind6.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind6.Location = New System.Drawing.Point(310, 186)
        Me.Sell_Ind6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind6.Name = "Sell_Ind6"
        Me.Sell_Ind6.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind6.TabIndex = 732
        Me.Sell_Ind6.Text = "$"
        Me.Sell_Ind6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind6
        '
        Me.Buy_Ind6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind6.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind6.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind6.Location = New System.Drawing.Point(392, 186)
        Me.Buy_Ind6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind6.Name = "Buy_Ind6"
        Me.Buy_Ind6.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind6.TabIndex = 733
        Me.Buy_Ind6.Text = "$"
        Me.Buy_Ind6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind6
        '
        Me.Stock_Ind6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind6.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind6.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind6.Location = New System.Drawing.Point(485, 186)
        Me.Stock_Ind6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind6.Name = "Stock_Ind6"
        Me.Stock_Ind6.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind6.TabIndex = 734
        Me.Stock_Ind6.Text = "$"
        Me.Stock_Ind6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock6
        '
        Me.Stock6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock6.Location = New System.Drawing.Point(403, 186)
        Me.Stock6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock6.Name = "Stock6"
        Me.Stock6.Size = New System.Drawing.Size(85, 20)
        Me.Stock6.TabIndex = 730
        Me.Stock6.Text = "00.000.000"
        Me.Stock6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average6
        '
        Me.Average6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average6.Location = New System.Drawing.Point(496, 186)
        Me.Average6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average6.Name = "Average6"
        Me.Average6.Size = New System.Drawing.Size(85, 20)
        Me.Average6.TabIndex = 731
        Me.Average6.Text = "000.000"
        Me.Average6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy6
        '
        Me.Buy6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy6.Location = New System.Drawing.Point(321, 186)
        Me.Buy6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy6.Name = "Buy6"
        Me.Buy6.Size = New System.Drawing.Size(74, 20)
        Me.Buy6.TabIndex = 729
        Me.Buy6.Text = "000.000"
        Me.Buy6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell6
        '
        Me.Sell6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell6.Location = New System.Drawing.Point(239, 186)
        Me.Sell6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell6.Name = "Sell6"
        Me.Sell6.Size = New System.Drawing.Size(74, 20)
        Me.Sell6.TabIndex = 728
        Me.Sell6.Text = "000.000"
        Me.Sell6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name6
        '
        Me.Name6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name6.Location = New System.Drawing.Point(4, 186)
        Me.Name6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name6.Name = "Name6"
        Me.Name6.Size = New System.Drawing.Size(587, 20)
        Me.Name6.TabIndex = 727
        Me.Name6.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind5
        '
        Me.Sell_Ind5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind5.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind5.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind5.Location = New System.Drawing.Point(310, 160)
        Me.Sell_Ind5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind5.Name = "Sell_Ind5"
        Me.Sell_Ind5.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind5.TabIndex = 723
        Me.Sell_Ind5.Text = "$"
        Me.Sell_Ind5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind5
        '
        Me.Buy_Ind5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind5.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind5.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind5.Location = New System.Drawing.Point(392, 160)
        Me.Buy_Ind5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind5.Name = "Buy_Ind5"
        Me.Buy_Ind5.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind5.TabIndex = 724
        Me.Buy_Ind5.Text = "$"
        Me.Buy_Ind5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind5
        '
        Me.Stock_Ind5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind5.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind5.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind5.Location = New System.Drawing.Point(485, 160)
        Me.Stock_Ind5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind5.Name = "Stock_Ind5"
        Me.Stock_Ind5.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind5.TabIndex = 725
        Me.Stock_Ind5.Text = "$"
        Me.Stock_Ind5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock5
        '
        Me.Stock5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock5.Location = New System.Drawing.Point(403, 160)
        Me.Stock5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock5.Name = "Stock5"
        Me.Stock5.Size = New System.Drawing.Size(85, 20)
        Me.Stock5.TabIndex = 721
        Me.Stock5.Text = "00.000.000"
        Me.Stock5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average5
        '
        Me.Average5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average5.Location = New System.Drawing.Point(496, 160)
        Me.Average5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average5.Name = "Average5"
        Me.Average5.Size = New System.Drawing.Size(85, 20)
        Me.Average5.TabIndex = 722
        Me.Average5.Text = "000.000"
        Me.Average5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy5
        '
        Me.Buy5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy5.Location = New System.Drawing.Point(321, 160)
        Me.Buy5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy5.Name = "Buy5"
        Me.Buy5.Size = New System.Drawing.Size(74, 20)
        Me.Buy5.TabIndex = 720
        Me.Buy5.Text = "000.000"
        Me.Buy5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell5
        '
        Me.Sell5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell5.Location = New System.Drawing.Point(239, 160)
        Me.Sell5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell5.Name = "Sell5"
        Me.Sell5.Size = New System.Drawing.Size(74, 20)
        Me.Sell5.TabIndex = 719
        Me.Sell5.Text = "000.000"
        Me.Sell5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Name5
        '
        Me.Name5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Name5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Name5.Location = New System.Drawing.Point(4, 160)
        Me.Name5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Name5.Name = "Name5"
        Me.Name5.Size = New System.Drawing.Size(587, 20)
        Me.Name5.TabIndex = 718
        Me.Name5.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Name5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sell_Ind4
        '
        Me.Sell_Ind4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell_Ind4.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sell_Ind4.ForeColor = System.Drawing.Color.Red
        Me.Sell_Ind4.Location = New System.Drawing.Point(310, 134)
        Me.Sell_Ind4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Sell_Ind4.Name = "Sell_Ind4"
        Me.Sell_Ind4.Size = New System.Drawing.Size(18, 20)
        Me.Sell_Ind4.TabIndex = 714
        Me.Sell_Ind4.Text = "$"
        Me.Sell_Ind4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buy_Ind4
        '
        Me.Buy_Ind4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy_Ind4.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Buy_Ind4.ForeColor = System.Drawing.Color.Red
        Me.Buy_Ind4.Location = New System.Drawing.Point(392, 134)
        Me.Buy_Ind4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy_Ind4.Name = "Buy_Ind4"
        Me.Buy_Ind4.Size = New System.Drawing.Size(18, 20)
        Me.Buy_Ind4.TabIndex = 715
        Me.Buy_Ind4.Text = "$"
        Me.Buy_Ind4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock_Ind4
        '
        Me.Stock_Ind4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock_Ind4.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Stock_Ind4.ForeColor = System.Drawing.Color.Red
        Me.Stock_Ind4.Location = New System.Drawing.Point(485, 134)
        Me.Stock_Ind4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock_Ind4.Name = "Stock_Ind4"
        Me.Stock_Ind4.Size = New System.Drawing.Size(18, 20)
        Me.Stock_Ind4.TabIndex = 716
        Me.Stock_Ind4.Text = "$"
        Me.Stock_Ind4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock4
        '
        Me.Stock4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Stock4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Stock4.Location = New System.Drawing.Point(403, 134)
        Me.Stock4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stock4.Name = "Stock4"
        Me.Stock4.Size = New System.Drawing.Size(85, 20)
        Me.Stock4.TabIndex = 712
        Me.Stock4.Text = "00.000.000"
        Me.Stock4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Average4
        '
        Me.Average4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Average4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average4.Location = New System.Drawing.Point(496, 134)
        Me.Average4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Average4.Name = "Average4"
        Me.Average4.Size = New System.Drawing.Size(85, 20)
        Me.Average4.TabIndex = 713
        Me.Average4.Text = "000.000"
        Me.Average4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Buy4
        '
        Me.Buy4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Buy4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buy4.Location = New System.Drawing.Point(321, 134)
        Me.Buy4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Buy4.Name = "Buy4"
        Me.Buy4.Size = New System.Drawing.Size(74, 20)
        Me.Buy4.TabIndex = 711
        Me.Buy4.Text = "000.000"
        Me.Buy4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sell4
        '
        Me.Sell4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Sell4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sell4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sell4.Location = New System.Drawing.Point(239, 134)
        Me.Sell4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    End Sub

End Class
