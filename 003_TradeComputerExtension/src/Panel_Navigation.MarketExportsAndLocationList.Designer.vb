Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        MDD_Ex9.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex9.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex9.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex9.Location = New Point(7, 253)
        MDD_Ex9.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex9.Name = "MDD_Ex9"
        MDD_Ex9.Size = New Size(562, 20)
        MDD_Ex9.TabIndex = 710
        MDD_Ex9.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' MDD_Ex_Balance8
        ' 
        MDD_Ex_Balance8.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex_Balance8.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex_Balance8.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Balance8.Location = New Point(449, 227)
        MDD_Ex_Balance8.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Balance8.Name = "MDD_Ex_Balance8"
        MDD_Ex_Balance8.Size = New Size(120, 20)
        MDD_Ex_Balance8.TabIndex = 709
        MDD_Ex_Balance8.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Discount8
        ' 
        MDD_Discount8.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Discount8.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Discount8.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Discount8.Location = New Point(330, 227)
        MDD_Discount8.Margin = New Padding(4, 0, 4, 0)
        MDD_Discount8.Name = "MDD_Discount8"
        MDD_Discount8.Size = New Size(111, 20)
        MDD_Discount8.TabIndex = 708
        MDD_Discount8.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Ex8
        ' 
        MDD_Ex8.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex8.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex8.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex8.Location = New Point(7, 227)
        MDD_Ex8.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex8.Name = "MDD_Ex8"
        MDD_Ex8.Size = New Size(562, 20)
        MDD_Ex8.TabIndex = 707
        MDD_Ex8.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' MDD_Ex_Balance7
        ' 
        MDD_Ex_Balance7.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex_Balance7.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex_Balance7.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Balance7.Location = New Point(449, 201)
        MDD_Ex_Balance7.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Balance7.Name = "MDD_Ex_Balance7"
        MDD_Ex_Balance7.Size = New Size(120, 20)
        MDD_Ex_Balance7.TabIndex = 706
        MDD_Ex_Balance7.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Discount7
        ' 
        MDD_Discount7.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Discount7.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Discount7.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Discount7.Location = New Point(330, 201)
        MDD_Discount7.Margin = New Padding(4, 0, 4, 0)
        MDD_Discount7.Name = "MDD_Discount7"
        MDD_Discount7.Size = New Size(111, 20)
        MDD_Discount7.TabIndex = 705
        MDD_Discount7.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Ex7
        ' 
        MDD_Ex7.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex7.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex7.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex7.Location = New Point(7, 201)
        MDD_Ex7.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex7.Name = "MDD_Ex7"
        MDD_Ex7.Size = New Size(562, 20)
        MDD_Ex7.TabIndex = 704
        MDD_Ex7.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' MDD_SB_Export
        ' 
        MDD_SB_Export.LargeChange = 1
        MDD_SB_Export.Location = New Point(575, 45)
        MDD_SB_Export.Name = "MDD_SB_Export"
        MDD_SB_Export.Size = New Size(25, 227)
        MDD_SB_Export.TabIndex = 681
        ' 
        ' MDD_Ex_Balance_Sort_WD3
        ' 
        MDD_Ex_Balance_Sort_WD3.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Balance_Sort_WD3.Font = New Font("Wingdings 3", 12F, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        MDD_Ex_Balance_Sort_WD3.ForeColor = Color.Black
        MDD_Ex_Balance_Sort_WD3.Location = New Point(549, 20)
        MDD_Ex_Balance_Sort_WD3.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Balance_Sort_WD3.Name = "MDD_Ex_Balance_Sort_WD3"
        MDD_Ex_Balance_Sort_WD3.Size = New Size(20, 18)
        MDD_Ex_Balance_Sort_WD3.TabIndex = 703
        MDD_Ex_Balance_Sort_WD3.Text = "q"
        MDD_Ex_Balance_Sort_WD3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MDD_Ex_Price_Sort_WD3
        ' 
        MDD_Ex_Price_Sort_WD3.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Price_Sort_WD3.Font = New Font("Wingdings 3", 12F, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        MDD_Ex_Price_Sort_WD3.ForeColor = Color.Black
        MDD_Ex_Price_Sort_WD3.Location = New Point(423, 20)
        MDD_Ex_Price_Sort_WD3.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Price_Sort_WD3.Name = "MDD_Ex_Price_Sort_WD3"
        MDD_Ex_Price_Sort_WD3.Size = New Size(20, 18)
        MDD_Ex_Price_Sort_WD3.TabIndex = 702
        MDD_Ex_Price_Sort_WD3.Text = "q"
        MDD_Ex_Price_Sort_WD3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MDD_Ex_Goods_Sort_WD3
        ' 
        MDD_Ex_Goods_Sort_WD3.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Goods_Sort_WD3.Font = New Font("Wingdings 3", 12F, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        MDD_Ex_Goods_Sort_WD3.ForeColor = Color.Black
        MDD_Ex_Goods_Sort_WD3.Location = New Point(306, 20)
        MDD_Ex_Goods_Sort_WD3.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Goods_Sort_WD3.Name = "MDD_Ex_Goods_Sort_WD3"
        MDD_Ex_Goods_Sort_WD3.Size = New Size(20, 18)
        MDD_Ex_Goods_Sort_WD3.TabIndex = 701
        MDD_Ex_Goods_Sort_WD3.Text = "q"
        MDD_Ex_Goods_Sort_WD3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MDD_Ex_Balance6
        ' 
        MDD_Ex_Balance6.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex_Balance6.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex_Balance6.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Balance6.Location = New Point(449, 175)
        MDD_Ex_Balance6.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Balance6.Name = "MDD_Ex_Balance6"
        MDD_Ex_Balance6.Size = New Size(120, 20)
        MDD_Ex_Balance6.TabIndex = 700
        MDD_Ex_Balance6.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Discount6
        ' 
        MDD_Discount6.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Discount6.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Discount6.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Discount6.Location = New Point(330, 175)
        MDD_Discount6.Margin = New Padding(4, 0, 4, 0)
        MDD_Discount6.Name = "MDD_Discount6"
        MDD_Discount6.Size = New Size(111, 20)
        MDD_Discount6.TabIndex = 699
        MDD_Discount6.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Ex6
        ' 
        MDD_Ex6.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex6.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex6.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex6.Location = New Point(7, 175)
        MDD_Ex6.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex6.Name = "MDD_Ex6"
        MDD_Ex6.Size = New Size(562, 20)
        MDD_Ex6.TabIndex = 698
        MDD_Ex6.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' MDD_Ex_Balance5
        ' 
        MDD_Ex_Balance5.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex_Balance5.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex_Balance5.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Balance5.Location = New Point(449, 149)
        MDD_Ex_Balance5.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Balance5.Name = "MDD_Ex_Balance5"
        MDD_Ex_Balance5.Size = New Size(120, 20)
        MDD_Ex_Balance5.TabIndex = 697
        MDD_Ex_Balance5.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Discount5
        ' 
        MDD_Discount5.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Discount5.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Discount5.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Discount5.Location = New Point(330, 149)
        MDD_Discount5.Margin = New Padding(4, 0, 4, 0)
        MDD_Discount5.Name = "MDD_Discount5"
        MDD_Discount5.Size = New Size(111, 20)
        MDD_Discount5.TabIndex = 696
        MDD_Discount5.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Ex5
        ' 
        MDD_Ex5.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex5.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex5.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex5.Location = New Point(7, 149)
        MDD_Ex5.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex5.Name = "MDD_Ex5"
        MDD_Ex5.Size = New Size(562, 20)
        MDD_Ex5.TabIndex = 695
        MDD_Ex5.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' MDD_Ex_Balance4
        ' 
        MDD_Ex_Balance4.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex_Balance4.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex_Balance4.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Balance4.Location = New Point(449, 123)
        MDD_Ex_Balance4.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Balance4.Name = "MDD_Ex_Balance4"
        MDD_Ex_Balance4.Size = New Size(120, 20)
        MDD_Ex_Balance4.TabIndex = 694
        MDD_Ex_Balance4.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Discount4
        ' 
        MDD_Discount4.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Discount4.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Discount4.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Discount4.Location = New Point(330, 123)
        MDD_Discount4.Margin = New Padding(4, 0, 4, 0)
        MDD_Discount4.Name = "MDD_Discount4"
        MDD_Discount4.Size = New Size(111, 20)
        MDD_Discount4.TabIndex = 693
        MDD_Discount4.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Ex4
        ' 
        MDD_Ex4.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex4.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex4.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex4.Location = New Point(7, 123)
        MDD_Ex4.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex4.Name = "MDD_Ex4"
        MDD_Ex4.Size = New Size(562, 20)
        MDD_Ex4.TabIndex = 692
        MDD_Ex4.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' MDD_Ex_Balance3
        ' 
        MDD_Ex_Balance3.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex_Balance3.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex_Balance3.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Balance3.Location = New Point(449, 97)
        MDD_Ex_Balance3.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Balance3.Name = "MDD_Ex_Balance3"
        MDD_Ex_Balance3.Size = New Size(120, 20)
        MDD_Ex_Balance3.TabIndex = 691
        MDD_Ex_Balance3.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Discount3
        ' 
        MDD_Discount3.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Discount3.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Discount3.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Discount3.Location = New Point(330, 97)
        MDD_Discount3.Margin = New Padding(4, 0, 4, 0)
        MDD_Discount3.Name = "MDD_Discount3"
        MDD_Discount3.Size = New Size(111, 20)
        MDD_Discount3.TabIndex = 690
        MDD_Discount3.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Ex3
        ' 
        MDD_Ex3.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex3.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex3.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex3.Location = New Point(7, 97)
        MDD_Ex3.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex3.Name = "MDD_Ex3"
        MDD_Ex3.Size = New Size(562, 20)
        MDD_Ex3.TabIndex = 689
        MDD_Ex3.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' MDD_Ex_Balance2
        ' 
        MDD_Ex_Balance2.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex_Balance2.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex_Balance2.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Balance2.Location = New Point(449, 71)
        MDD_Ex_Balance2.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Balance2.Name = "MDD_Ex_Balance2"
        MDD_Ex_Balance2.Size = New Size(120, 20)
        MDD_Ex_Balance2.TabIndex = 688
        MDD_Ex_Balance2.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Discount2
        ' 
        MDD_Discount2.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Discount2.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Discount2.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Discount2.Location = New Point(330, 71)
        MDD_Discount2.Margin = New Padding(4, 0, 4, 0)
        MDD_Discount2.Name = "MDD_Discount2"
        MDD_Discount2.Size = New Size(111, 20)
        MDD_Discount2.TabIndex = 687
        MDD_Discount2.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Ex2
        ' 
        MDD_Ex2.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex2.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex2.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex2.Location = New Point(7, 71)
        MDD_Ex2.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex2.Name = "MDD_Ex2"
        MDD_Ex2.Size = New Size(562, 20)
        MDD_Ex2.TabIndex = 686
        MDD_Ex2.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' MDD_Ex_Balance1
        ' 
        MDD_Ex_Balance1.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex_Balance1.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex_Balance1.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Balance1.Location = New Point(449, 45)
        MDD_Ex_Balance1.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Balance1.Name = "MDD_Ex_Balance1"
        MDD_Ex_Balance1.Size = New Size(120, 20)
        MDD_Ex_Balance1.TabIndex = 685
        MDD_Ex_Balance1.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Discount1
        ' 
        MDD_Discount1.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Discount1.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Discount1.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Discount1.Location = New Point(330, 45)
        MDD_Discount1.Margin = New Padding(4, 0, 4, 0)
        MDD_Discount1.Name = "MDD_Discount1"
        MDD_Discount1.Size = New Size(111, 20)
        MDD_Discount1.TabIndex = 684
        MDD_Discount1.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' MDD_Ex1
        ' 
        MDD_Ex1.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        MDD_Ex1.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex1.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex1.Location = New Point(7, 45)
        MDD_Ex1.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex1.Name = "MDD_Ex1"
        MDD_Ex1.Size = New Size(562, 20)
        MDD_Ex1.TabIndex = 681
        MDD_Ex1.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' MDD_Ex_Balance_Sort
        ' 
        MDD_Ex_Balance_Sort.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Balance_Sort.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex_Balance_Sort.ForeColor = Color.Black
        MDD_Ex_Balance_Sort.Location = New Point(451, 19)
        MDD_Ex_Balance_Sort.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Balance_Sort.Name = "MDD_Ex_Balance_Sort"
        MDD_Ex_Balance_Sort.Size = New Size(118, 20)
        MDD_Ex_Balance_Sort.TabIndex = 683
        MDD_Ex_Balance_Sort.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' MDD_Ex_Price_Sort
        ' 
        MDD_Ex_Price_Sort.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Price_Sort.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex_Price_Sort.ForeColor = Color.Black
        MDD_Ex_Price_Sort.Location = New Point(334, 19)
        MDD_Ex_Price_Sort.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Price_Sort.Name = "MDD_Ex_Price_Sort"
        MDD_Ex_Price_Sort.Size = New Size(109, 20)
        MDD_Ex_Price_Sort.TabIndex = 682
        MDD_Ex_Price_Sort.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' MDD_Ex_Goods_Sort
        ' 
        MDD_Ex_Goods_Sort.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_Ex_Goods_Sort.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_Ex_Goods_Sort.ForeColor = Color.Black
        MDD_Ex_Goods_Sort.Location = New Point(7, 19)
        MDD_Ex_Goods_Sort.Margin = New Padding(4, 0, 4, 0)
        MDD_Ex_Goods_Sort.Name = "MDD_Ex_Goods_Sort"
        MDD_Ex_Goods_Sort.Size = New Size(319, 20)
        MDD_Ex_Goods_Sort.TabIndex = 681
        MDD_Ex_Goods_Sort.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' FRM_MDD_Outfitting
        ' 
        FRM_MDD_Outfitting.BackColor = Color.Black
        FRM_MDD_Outfitting.Controls.Add(MDD_OutfitView)
        FRM_MDD_Outfitting.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        FRM_MDD_Outfitting.ForeColor = Color.White
        FRM_MDD_Outfitting.Location = New Point(590, 581)
        FRM_MDD_Outfitting.Name = "FRM_MDD_Outfitting"
        FRM_MDD_Outfitting.Size = New Size(610, 282)
        FRM_MDD_Outfitting.TabIndex = 1222
        FRM_MDD_Outfitting.TabStop = False
        ' 
        ' MDD_OutfitView
        ' 
        MDD_OutfitView.BackColor = Color.Black
        MDD_OutfitView.BorderStyle = BorderStyle.None
        MDD_OutfitView.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_OutfitView.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_OutfitView.LineColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_OutfitView.Location = New Point(6, 21)
        MDD_OutfitView.Name = "MDD_OutfitView"
        MDD_OutfitView.Size = New Size(598, 252)
        MDD_OutfitView.TabIndex = 1134
        ' 
        ' FRM_MDD_Shipyard
        ' 
        FRM_MDD_Shipyard.BackColor = Color.Black
        FRM_MDD_Shipyard.Controls.Add(MDD_LB_Shipyard)
        FRM_MDD_Shipyard.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        FRM_MDD_Shipyard.ForeColor = Color.White
        FRM_MDD_Shipyard.Location = New Point(590, 581)
        FRM_MDD_Shipyard.Name = "FRM_MDD_Shipyard"
        FRM_MDD_Shipyard.Size = New Size(610, 282)
        FRM_MDD_Shipyard.TabIndex = 1224
        FRM_MDD_Shipyard.TabStop = False
        ' 
        ' MDD_LB_Shipyard
        ' 
        MDD_LB_Shipyard.BackColor = Color.Black
        MDD_LB_Shipyard.BorderStyle = BorderStyle.None
        MDD_LB_Shipyard.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_LB_Shipyard.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        MDD_LB_Shipyard.FormattingEnabled = True
        MDD_LB_Shipyard.Location = New Point(6, 20)
        MDD_LB_Shipyard.Name = "MDD_LB_Shipyard"
        MDD_LB_Shipyard.SelectionMode = SelectionMode.None
        MDD_LB_Shipyard.Size = New Size(598, 152)
        MDD_LB_Shipyard.TabIndex = 1136
        ' 
        ' MDD_BTN_Shipyard
        ' 
        MDD_BTN_Shipyard.BackColor = Color.Black
        MDD_BTN_Shipyard.BorderStyle = BorderStyle.FixedSingle
        MDD_BTN_Shipyard.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_BTN_Shipyard.ForeColor = Color.White
        MDD_BTN_Shipyard.Location = New Point(959, 550)
        MDD_BTN_Shipyard.Name = "MDD_BTN_Shipyard"
        MDD_BTN_Shipyard.Size = New Size(117, 29)
        MDD_BTN_Shipyard.TabIndex = 1219
        MDD_BTN_Shipyard.Text = "SHIPYARD"
        MDD_BTN_Shipyard.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MDD_BTN_Outfitting
        ' 
        MDD_BTN_Outfitting.BackColor = Color.Black
        MDD_BTN_Outfitting.BorderStyle = BorderStyle.FixedSingle
        MDD_BTN_Outfitting.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_BTN_Outfitting.ForeColor = Color.White
        MDD_BTN_Outfitting.Location = New Point(836, 550)
        MDD_BTN_Outfitting.Name = "MDD_BTN_Outfitting"
        MDD_BTN_Outfitting.Size = New Size(117, 29)
        MDD_BTN_Outfitting.TabIndex = 1218
        MDD_BTN_Outfitting.Text = "OUTFITTING"
        MDD_BTN_Outfitting.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MDD_BTN_Notes
        ' 
        MDD_BTN_Notes.BackColor = Color.Black
        MDD_BTN_Notes.BorderStyle = BorderStyle.FixedSingle
        MDD_BTN_Notes.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_BTN_Notes.ForeColor = Color.White
        MDD_BTN_Notes.Location = New Point(1082, 550)
        MDD_BTN_Notes.Name = "MDD_BTN_Notes"
        MDD_BTN_Notes.Size = New Size(117, 29)
        MDD_BTN_Notes.TabIndex = 1217
        MDD_BTN_Notes.Text = "NOTES"
        MDD_BTN_Notes.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MDD_BTN_Exports
        ' 
        MDD_BTN_Exports.BackColor = Color.Black
        MDD_BTN_Exports.BorderStyle = BorderStyle.FixedSingle
        MDD_BTN_Exports.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_BTN_Exports.ForeColor = Color.White
        MDD_BTN_Exports.Location = New Point(590, 550)
        MDD_BTN_Exports.Name = "MDD_BTN_Exports"
        MDD_BTN_Exports.Size = New Size(117, 29)
        MDD_BTN_Exports.TabIndex = 1216
        MDD_BTN_Exports.Text = "EXPORTS"
        MDD_BTN_Exports.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MDD_BTN_Imports
        ' 
        MDD_BTN_Imports.BackColor = Color.Black
        MDD_BTN_Imports.BorderStyle = BorderStyle.FixedSingle
        MDD_BTN_Imports.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        MDD_BTN_Imports.ForeColor = Color.White
        MDD_BTN_Imports.Location = New Point(713, 550)
        MDD_BTN_Imports.Name = "MDD_BTN_Imports"
        MDD_BTN_Imports.Size = New Size(117, 29)
        MDD_BTN_Imports.TabIndex = 1215
        MDD_BTN_Imports.Text = "IMPORTS"
        MDD_BTN_Imports.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' FRM_Locations
        ' 
        FRM_Locations.BackColor = Color.Black
        FRM_Locations.Controls.Add(SL_Visits11)
        FRM_Locations.Controls.Add(SL_Security11)
        FRM_Locations.Controls.Add(SL_Distance11)
        FRM_Locations.Controls.Add(SL_Planetary11)
        FRM_Locations.Controls.Add(SL_Type11)
        FRM_Locations.Controls.Add(SL_DStar11)
        FRM_Locations.Controls.Add(SL_Star11)
        FRM_Locations.Controls.Add(SL_Name11)
        FRM_Locations.Controls.Add(SL_Visits10)
        FRM_Locations.Controls.Add(SL_Visits9)
        FRM_Locations.Controls.Add(SL_Visits8)
        FRM_Locations.Controls.Add(SL_Visits7)
        FRM_Locations.Controls.Add(SL_Visits6)
        FRM_Locations.Controls.Add(SL_Visits5)
        FRM_Locations.Controls.Add(SL_Visits4)
        FRM_Locations.Controls.Add(SL_Visits3)
        FRM_Locations.Controls.Add(SL_Visits2)
        FRM_Locations.Controls.Add(SL_Visits1)
        FRM_Locations.Controls.Add(SL_Security10)
        FRM_Locations.Controls.Add(SL_Security9)
        FRM_Locations.Controls.Add(SL_Security8)
        FRM_Locations.Controls.Add(SL_Security7)
        FRM_Locations.Controls.Add(SL_Security6)
        FRM_Locations.Controls.Add(SL_Security5)
        FRM_Locations.Controls.Add(SL_Security4)
        FRM_Locations.Controls.Add(SL_Security3)
        FRM_Locations.Controls.Add(SL_Security2)
        FRM_Locations.Controls.Add(SL_Security1)
        FRM_Locations.Controls.Add(SL_SRT_Security)
        FRM_Locations.Controls.Add(Label11)
        FRM_Locations.Controls.Add(SL_SRT_Planetary)
        FRM_Locations.Controls.Add(SL_SRT_Distance)
        FRM_Locations.Controls.Add(SL_SRT_Visits)
        FRM_Locations.Controls.Add(SL_SRT_System)
        FRM_Locations.Controls.Add(SL_SRT_DStar)
        FRM_Locations.Controls.Add(SL_SRT_Type)
        FRM_Locations.Controls.Add(SL_SRT_Name)
        FRM_Locations.Controls.Add(BTN_FilterLocations)
        FRM_Locations.Controls.Add(SL_Distance10)
        FRM_Locations.Controls.Add(SL_Planetary10)
        FRM_Locations.Controls.Add(SL_Type10)
        FRM_Locations.Controls.Add(SL_DStar10)
        FRM_Locations.Controls.Add(SL_Star10)
        FRM_Locations.Controls.Add(SL_Name10)
        FRM_Locations.Controls.Add(SL_Scrollbar)
        FRM_Locations.Controls.Add(SL_Distance9)
        FRM_Locations.Controls.Add(SL_Distance8)
        FRM_Locations.Controls.Add(SL_DStar1)
        FRM_Locations.Controls.Add(SL_Distance7)
        FRM_Locations.Controls.Add(SL_DStar2)
        FRM_Locations.Controls.Add(SL_Distance6)
        FRM_Locations.Controls.Add(SL_DStar3)
        FRM_Locations.Controls.Add(SL_Distance5)
        FRM_Locations.Controls.Add(SL_DStar4)
        FRM_Locations.Controls.Add(SL_Distance4)
        FRM_Locations.Controls.Add(SL_DStar5)
        FRM_Locations.Controls.Add(SL_Distance3)
        FRM_Locations.Controls.Add(SL_DStar6)
        FRM_Locations.Controls.Add(SL_Distance2)
        FRM_Locations.Controls.Add(SL_DStar7)
        FRM_Locations.Controls.Add(SL_Distance1)
        FRM_Locations.Controls.Add(SL_DStar8)
        FRM_Locations.Controls.Add(SL_DStar9)
        FRM_Locations.Controls.Add(SL_Planetary9)
        FRM_Locations.Controls.Add(SL_Planetary8)
        FRM_Locations.Controls.Add(SL_Planetary7)
        FRM_Locations.Controls.Add(SL_Planetary6)
        FRM_Locations.Controls.Add(SL_Planetary5)
        FRM_Locations.Controls.Add(SL_Planetary4)
        FRM_Locations.Controls.Add(SL_Planetary3)
        FRM_Locations.Controls.Add(SL_Planetary2)
        FRM_Locations.Controls.Add(SL_Planetary1)
        FRM_Locations.Controls.Add(SL_Type9)
        FRM_Locations.Controls.Add(SL_Type8)
        FRM_Locations.Controls.Add(SL_Type7)
        FRM_Locations.Controls.Add(SL_Type6)
        FRM_Locations.Controls.Add(SL_Type5)
        FRM_Locations.Controls.Add(SL_Type4)
        FRM_Locations.Controls.Add(SL_Type3)
        FRM_Locations.Controls.Add(SL_Type2)
        FRM_Locations.Controls.Add(SL_Type1)
        FRM_Locations.Controls.Add(SL_Star9)
        FRM_Locations.Controls.Add(SL_Star8)
        FRM_Locations.Controls.Add(SL_Star7)
        FRM_Locations.Controls.Add(SL_Star6)
        FRM_Locations.Controls.Add(SL_Star5)
        FRM_Locations.Controls.Add(SL_Star4)
        FRM_Locations.Controls.Add(SL_Star3)
        FRM_Locations.Controls.Add(SL_Star2)
        FRM_Locations.Controls.Add(SL_Star1)
        FRM_Locations.Controls.Add(SL_Name9)
        FRM_Locations.Controls.Add(SL_Name8)
        FRM_Locations.Controls.Add(SL_Name7)
        FRM_Locations.Controls.Add(SL_Name6)
        FRM_Locations.Controls.Add(SL_Name5)
        FRM_Locations.Controls.Add(SL_Name4)
        FRM_Locations.Controls.Add(SL_Name3)
        FRM_Locations.Controls.Add(SL_Name2)
        FRM_Locations.Controls.Add(SL_Name1)
        FRM_Locations.Controls.Add(SL_Back11)
        FRM_Locations.Controls.Add(SL_Back10)
        FRM_Locations.Controls.Add(SL_Back9)
        FRM_Locations.Controls.Add(SL_Back8)
        FRM_Locations.Controls.Add(SL_Back7)
        FRM_Locations.Controls.Add(SL_Back6)
        FRM_Locations.Controls.Add(SL_Back5)
        FRM_Locations.Controls.Add(SL_Back4)
        FRM_Locations.Controls.Add(SL_Back3)
        FRM_Locations.Controls.Add(SL_Back2)
        FRM_Locations.Controls.Add(SL_Back1)
        FRM_Locations.Controls.Add(SL_Highlight)
        FRM_Locations.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        FRM_Locations.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FRM_Locations.Location = New Point(13, 155)
        FRM_Locations.Name = "FRM_Locations"
        FRM_Locations.Size = New Size(1186, 338)
        FRM_Locations.TabIndex = 1225
        FRM_Locations.TabStop = False
        ' 
        ' SL_Visits11
        ' 
        SL_Visits11.AutoEllipsis = True
        SL_Visits11.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Visits11.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Visits11.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Visits11.ImageAlign = ContentAlignment.MiddleRight
        SL_Visits11.Location = New Point(1012, 307)
        SL_Visits11.Margin = New Padding(4, 0, 4, 0)
        SL_Visits11.Name = "SL_Visits11"
        SL_Visits11.Size = New Size(55, 20)
        SL_Visits11.TabIndex = 2265
        SL_Visits11.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Security11
        ' 
        SL_Security11.AutoEllipsis = True
        SL_Security11.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Security11.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Security11.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Security11.ImageAlign = ContentAlignment.MiddleRight
        SL_Security11.Location = New Point(800, 307)
        SL_Security11.Margin = New Padding(4, 0, 4, 0)
        SL_Security11.Name = "SL_Security11"
        SL_Security11.Size = New Size(90, 20)
        SL_Security11.TabIndex = 2264
        SL_Security11.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Distance11
        ' 
        SL_Distance11.AutoEllipsis = True
        SL_Distance11.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Distance11.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Distance11.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Distance11.ImageAlign = ContentAlignment.MiddleRight
        SL_Distance11.Location = New Point(1075, 307)
        SL_Distance11.Margin = New Padding(4, 0, 4, 0)
        SL_Distance11.Name = "SL_Distance11"
        SL_Distance11.Size = New Size(78, 20)
        SL_Distance11.TabIndex = 2263
        SL_Distance11.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' SL_Planetary11
        ' 
        SL_Planetary11.AutoEllipsis = True
        SL_Planetary11.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Planetary11.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Planetary11.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Planetary11.ImageAlign = ContentAlignment.MiddleRight
        SL_Planetary11.Location = New Point(898, 307)
        SL_Planetary11.Margin = New Padding(4, 0, 4, 0)
        SL_Planetary11.Name = "SL_Planetary11"
        SL_Planetary11.Size = New Size(106, 20)
        SL_Planetary11.TabIndex = 2262
        SL_Planetary11.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Type11
        ' 
        SL_Type11.AutoEllipsis = True
        SL_Type11.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Type11.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Type11.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Type11.ImageAlign = ContentAlignment.MiddleLeft
        SL_Type11.Location = New Point(533, 307)
        SL_Type11.Margin = New Padding(4, 0, 4, 0)
        SL_Type11.Name = "SL_Type11"
        SL_Type11.Size = New Size(171, 20)
        SL_Type11.TabIndex = 2261
        SL_Type11.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' SL_DStar11
        ' 
        SL_DStar11.AutoEllipsis = True
        SL_DStar11.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_DStar11.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_DStar11.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_DStar11.ImageAlign = ContentAlignment.MiddleRight
        SL_DStar11.Location = New Point(712, 307)
        SL_DStar11.Margin = New Padding(4, 0, 4, 0)
        SL_DStar11.Name = "SL_DStar11"
        SL_DStar11.Size = New Size(80, 20)
        SL_DStar11.TabIndex = 2260
        SL_DStar11.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' SL_Star11
        ' 
        SL_Star11.AutoEllipsis = True
        SL_Star11.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Star11.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Star11.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Star11.ImageAlign = ContentAlignment.MiddleLeft
        SL_Star11.Location = New Point(270, 307)
        SL_Star11.Margin = New Padding(4, 0, 4, 0)
        SL_Star11.Name = "SL_Star11"
        SL_Star11.Size = New Size(255, 20)
        SL_Star11.TabIndex = 2259
        SL_Star11.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' SL_Name11
        ' 
        SL_Name11.AutoEllipsis = True
        SL_Name11.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Name11.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Name11.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Name11.ImageAlign = ContentAlignment.MiddleLeft
        SL_Name11.Location = New Point(7, 307)
        SL_Name11.Margin = New Padding(4, 0, 4, 0)
        SL_Name11.Name = "SL_Name11"
        SL_Name11.Size = New Size(255, 20)
        SL_Name11.TabIndex = 2258
        SL_Name11.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' SL_Visits10
        ' 
        SL_Visits10.AutoEllipsis = True
        SL_Visits10.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Visits10.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Visits10.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Visits10.ImageAlign = ContentAlignment.MiddleRight
        SL_Visits10.Location = New Point(1012, 281)
        SL_Visits10.Margin = New Padding(4, 0, 4, 0)
        SL_Visits10.Name = "SL_Visits10"
        SL_Visits10.Size = New Size(55, 20)
        SL_Visits10.TabIndex = 2257
        SL_Visits10.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Visits9
        ' 
        SL_Visits9.AutoEllipsis = True
        SL_Visits9.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Visits9.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Visits9.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Visits9.ImageAlign = ContentAlignment.MiddleRight
        SL_Visits9.Location = New Point(1012, 255)
        SL_Visits9.Margin = New Padding(4, 0, 4, 0)
        SL_Visits9.Name = "SL_Visits9"
        SL_Visits9.Size = New Size(55, 20)
        SL_Visits9.TabIndex = 2256
        SL_Visits9.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Visits8
        ' 
        SL_Visits8.AutoEllipsis = True
        SL_Visits8.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Visits8.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Visits8.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Visits8.ImageAlign = ContentAlignment.MiddleRight
        SL_Visits8.Location = New Point(1012, 229)
        SL_Visits8.Margin = New Padding(4, 0, 4, 0)
        SL_Visits8.Name = "SL_Visits8"
        SL_Visits8.Size = New Size(55, 20)
        SL_Visits8.TabIndex = 2255
        SL_Visits8.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Visits7
        ' 
        SL_Visits7.AutoEllipsis = True
        SL_Visits7.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Visits7.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Visits7.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Visits7.ImageAlign = ContentAlignment.MiddleRight
        SL_Visits7.Location = New Point(1012, 203)
        SL_Visits7.Margin = New Padding(4, 0, 4, 0)
        SL_Visits7.Name = "SL_Visits7"
        SL_Visits7.Size = New Size(55, 20)
        SL_Visits7.TabIndex = 2254
        SL_Visits7.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Visits6
        ' 
        SL_Visits6.AutoEllipsis = True
        SL_Visits6.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Visits6.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Visits6.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Visits6.ImageAlign = ContentAlignment.MiddleRight
        SL_Visits6.Location = New Point(1012, 177)
        SL_Visits6.Margin = New Padding(4, 0, 4, 0)
        SL_Visits6.Name = "SL_Visits6"
        SL_Visits6.Size = New Size(55, 20)
        SL_Visits6.TabIndex = 2253
        SL_Visits6.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Visits5
        ' 
        SL_Visits5.AutoEllipsis = True
        SL_Visits5.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Visits5.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Visits5.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Visits5.ImageAlign = ContentAlignment.MiddleRight
        SL_Visits5.Location = New Point(1012, 151)
        SL_Visits5.Margin = New Padding(4, 0, 4, 0)
        SL_Visits5.Name = "SL_Visits5"
        SL_Visits5.Size = New Size(55, 20)
        SL_Visits5.TabIndex = 2252
        SL_Visits5.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Visits4
        ' 
        SL_Visits4.AutoEllipsis = True
        SL_Visits4.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Visits4.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Visits4.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Visits4.ImageAlign = ContentAlignment.MiddleRight
        SL_Visits4.Location = New Point(1012, 125)
        SL_Visits4.Margin = New Padding(4, 0, 4, 0)
        SL_Visits4.Name = "SL_Visits4"
        SL_Visits4.Size = New Size(55, 20)
        SL_Visits4.TabIndex = 2251
        SL_Visits4.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Visits3
        ' 
        SL_Visits3.AutoEllipsis = True
        SL_Visits3.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Visits3.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Visits3.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Visits3.ImageAlign = ContentAlignment.MiddleRight
        SL_Visits3.Location = New Point(1012, 99)
        SL_Visits3.Margin = New Padding(4, 0, 4, 0)
        SL_Visits3.Name = "SL_Visits3"
        SL_Visits3.Size = New Size(55, 20)
        SL_Visits3.TabIndex = 2250
        SL_Visits3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Visits2
        ' 
        SL_Visits2.AutoEllipsis = True
        SL_Visits2.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Visits2.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Visits2.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Visits2.ImageAlign = ContentAlignment.MiddleRight
        SL_Visits2.Location = New Point(1012, 73)
        SL_Visits2.Margin = New Padding(4, 0, 4, 0)
        SL_Visits2.Name = "SL_Visits2"
        SL_Visits2.Size = New Size(55, 20)
        SL_Visits2.TabIndex = 2248
        SL_Visits2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Visits1
        ' 
        SL_Visits1.AutoEllipsis = True
        SL_Visits1.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Visits1.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Visits1.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Visits1.ImageAlign = ContentAlignment.MiddleRight
        SL_Visits1.Location = New Point(1012, 47)
        SL_Visits1.Margin = New Padding(4, 0, 4, 0)
        SL_Visits1.Name = "SL_Visits1"
        SL_Visits1.Size = New Size(55, 20)
        SL_Visits1.TabIndex = 2249
        SL_Visits1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Security10
        ' 
        SL_Security10.AutoEllipsis = True
        SL_Security10.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Security10.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Security10.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Security10.ImageAlign = ContentAlignment.MiddleRight
        SL_Security10.Location = New Point(800, 281)
        SL_Security10.Margin = New Padding(4, 0, 4, 0)
        SL_Security10.Name = "SL_Security10"
        SL_Security10.Size = New Size(90, 20)
        SL_Security10.TabIndex = 2247
        SL_Security10.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Security9
        ' 
        SL_Security9.AutoEllipsis = True
        SL_Security9.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Security9.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Security9.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Security9.ImageAlign = ContentAlignment.MiddleRight
        SL_Security9.Location = New Point(800, 255)
        SL_Security9.Margin = New Padding(4, 0, 4, 0)
        SL_Security9.Name = "SL_Security9"
        SL_Security9.Size = New Size(90, 20)
        SL_Security9.TabIndex = 2246
        SL_Security9.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Security8
        ' 
        SL_Security8.AutoEllipsis = True
        SL_Security8.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Security8.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Security8.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Security8.ImageAlign = ContentAlignment.MiddleRight
        SL_Security8.Location = New Point(800, 229)
        SL_Security8.Margin = New Padding(4, 0, 4, 0)
        SL_Security8.Name = "SL_Security8"
        SL_Security8.Size = New Size(90, 20)
        SL_Security8.TabIndex = 2245
        SL_Security8.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Security7
        ' 
        SL_Security7.AutoEllipsis = True
        SL_Security7.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Security7.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Security7.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Security7.ImageAlign = ContentAlignment.MiddleRight
        SL_Security7.Location = New Point(800, 203)
        SL_Security7.Margin = New Padding(4, 0, 4, 0)
        SL_Security7.Name = "SL_Security7"
        SL_Security7.Size = New Size(90, 20)
        SL_Security7.TabIndex = 2244
        SL_Security7.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SL_Security6
        ' 
        SL_Security6.AutoEllipsis = True
        SL_Security6.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SL_Security6.Font = New Font("Sintony", 9.749999!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SL_Security6.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SL_Security6.ImageAlign = ContentAlignment.MiddleRight
        SL_Security6.Location = New Point(800, 177)
    End Sub

End Class
