Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.DES_Import_Price4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DES_Import_Balance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Balance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Balance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Balance3.Location = New System.Drawing.Point(491, 100)
        Me.DES_Import_Balance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Balance3.Name = "DES_Import_Balance3"
        Me.DES_Import_Balance3.Size = New System.Drawing.Size(90, 20)
        Me.DES_Import_Balance3.TabIndex = 691
        Me.DES_Import_Balance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Import_Price3
        '
        Me.DES_Import_Price3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Price3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Price3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Price3.Location = New System.Drawing.Point(393, 100)
        Me.DES_Import_Price3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Price3.Name = "DES_Import_Price3"
        Me.DES_Import_Price3.Size = New System.Drawing.Size(90, 20)
        Me.DES_Import_Price3.TabIndex = 690
        Me.DES_Import_Price3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Import_Balance2
        '
        Me.DES_Import_Balance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Balance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Balance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Balance2.Location = New System.Drawing.Point(491, 74)
        Me.DES_Import_Balance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Balance2.Name = "DES_Import_Balance2"
        Me.DES_Import_Balance2.Size = New System.Drawing.Size(90, 20)
        Me.DES_Import_Balance2.TabIndex = 688
        Me.DES_Import_Balance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Import_Price2
        '
        Me.DES_Import_Price2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Price2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Price2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Price2.Location = New System.Drawing.Point(393, 74)
        Me.DES_Import_Price2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Price2.Name = "DES_Import_Price2"
        Me.DES_Import_Price2.Size = New System.Drawing.Size(90, 20)
        Me.DES_Import_Price2.TabIndex = 687
        Me.DES_Import_Price2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Import_Balance1
        '
        Me.DES_Import_Balance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Balance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Balance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Balance1.Location = New System.Drawing.Point(491, 48)
        Me.DES_Import_Balance1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Balance1.Name = "DES_Import_Balance1"
        Me.DES_Import_Balance1.Size = New System.Drawing.Size(90, 20)
        Me.DES_Import_Balance1.TabIndex = 685
        Me.DES_Import_Balance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Import_Price1
        '
        Me.DES_Import_Price1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Price1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Price1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Price1.Location = New System.Drawing.Point(393, 48)
        Me.DES_Import_Price1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Price1.Name = "DES_Import_Price1"
        Me.DES_Import_Price1.Size = New System.Drawing.Size(90, 20)
        Me.DES_Import_Price1.TabIndex = 684
        Me.DES_Import_Price1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_SB_Import
        '
        Me.DES_SB_Import.LargeChange = 1
        Me.DES_SB_Import.Location = New System.Drawing.Point(588, 48)
        Me.DES_SB_Import.Name = "DES_SB_Import"
        Me.DES_SB_Import.Size = New System.Drawing.Size(15, 254)
        Me.DES_SB_Import.TabIndex = 681
        '
        'DES_Import_Name10
        '
        Me.DES_Import_Name10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Name10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Name10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Name10.Location = New System.Drawing.Point(35, 282)
        Me.DES_Import_Name10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Name10.Name = "DES_Import_Name10"
        Me.DES_Import_Name10.Size = New System.Drawing.Size(252, 20)
        Me.DES_Import_Name10.TabIndex = 713
        Me.DES_Import_Name10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Name9
        '
        Me.DES_Import_Name9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Name9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Name9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Name9.Location = New System.Drawing.Point(35, 256)
        Me.DES_Import_Name9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Name9.Name = "DES_Import_Name9"
        Me.DES_Import_Name9.Size = New System.Drawing.Size(252, 20)
        Me.DES_Import_Name9.TabIndex = 710
        Me.DES_Import_Name9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Name8
        '
        Me.DES_Import_Name8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Name8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Name8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Name8.Location = New System.Drawing.Point(35, 230)
        Me.DES_Import_Name8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Name8.Name = "DES_Import_Name8"
        Me.DES_Import_Name8.Size = New System.Drawing.Size(252, 20)
        Me.DES_Import_Name8.TabIndex = 707
        Me.DES_Import_Name8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Name7
        '
        Me.DES_Import_Name7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Name7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Name7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Name7.Location = New System.Drawing.Point(35, 204)
        Me.DES_Import_Name7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Name7.Name = "DES_Import_Name7"
        Me.DES_Import_Name7.Size = New System.Drawing.Size(252, 20)
        Me.DES_Import_Name7.TabIndex = 704
        Me.DES_Import_Name7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Name6
        '
        Me.DES_Import_Name6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Name6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Name6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Name6.Location = New System.Drawing.Point(35, 178)
        Me.DES_Import_Name6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Name6.Name = "DES_Import_Name6"
        Me.DES_Import_Name6.Size = New System.Drawing.Size(252, 20)
        Me.DES_Import_Name6.TabIndex = 698
        Me.DES_Import_Name6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Name5
        '
        Me.DES_Import_Name5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Name5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Name5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Name5.Location = New System.Drawing.Point(35, 152)
        Me.DES_Import_Name5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Name5.Name = "DES_Import_Name5"
        Me.DES_Import_Name5.Size = New System.Drawing.Size(252, 20)
        Me.DES_Import_Name5.TabIndex = 695
        Me.DES_Import_Name5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Name4
        '
        Me.DES_Import_Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Name4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Name4.Location = New System.Drawing.Point(35, 126)
        Me.DES_Import_Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Name4.Name = "DES_Import_Name4"
        Me.DES_Import_Name4.Size = New System.Drawing.Size(252, 20)
        Me.DES_Import_Name4.TabIndex = 692
        Me.DES_Import_Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Name3
        '
        Me.DES_Import_Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Name3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Name3.Location = New System.Drawing.Point(35, 100)
        Me.DES_Import_Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Name3.Name = "DES_Import_Name3"
        Me.DES_Import_Name3.Size = New System.Drawing.Size(252, 20)
        Me.DES_Import_Name3.TabIndex = 689
        Me.DES_Import_Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Name2
        '
        Me.DES_Import_Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Name2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Name2.Location = New System.Drawing.Point(35, 74)
        Me.DES_Import_Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Name2.Name = "DES_Import_Name2"
        Me.DES_Import_Name2.Size = New System.Drawing.Size(252, 20)
        Me.DES_Import_Name2.TabIndex = 686
        Me.DES_Import_Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Name1
        '
        Me.DES_Import_Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Name1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Name1.Location = New System.Drawing.Point(35, 48)
        Me.DES_Import_Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Name1.Name = "DES_Import_Name1"
        Me.DES_Import_Name1.Size = New System.Drawing.Size(252, 20)
        Me.DES_Import_Name1.TabIndex = 681
        Me.DES_Import_Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Back10
        '
        Me.DES_Import_Back10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Back10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Back10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Back10.Location = New System.Drawing.Point(35, 282)
        Me.DES_Import_Back10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Back10.Name = "DES_Import_Back10"
        Me.DES_Import_Back10.Size = New System.Drawing.Size(546, 20)
        Me.DES_Import_Back10.TabIndex = 2217
        Me.DES_Import_Back10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Back9
        '
        Me.DES_Import_Back9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Back9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Back9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Back9.Location = New System.Drawing.Point(35, 256)
        Me.DES_Import_Back9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Back9.Name = "DES_Import_Back9"
        Me.DES_Import_Back9.Size = New System.Drawing.Size(546, 20)
        Me.DES_Import_Back9.TabIndex = 2216
        Me.DES_Import_Back9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Back8
        '
        Me.DES_Import_Back8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Back8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Back8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Back8.Location = New System.Drawing.Point(35, 230)
        Me.DES_Import_Back8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Back8.Name = "DES_Import_Back8"
        Me.DES_Import_Back8.Size = New System.Drawing.Size(546, 20)
        Me.DES_Import_Back8.TabIndex = 2215
        Me.DES_Import_Back8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Back7
        '
        Me.DES_Import_Back7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Back7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Back7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Back7.Location = New System.Drawing.Point(35, 204)
        Me.DES_Import_Back7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Back7.Name = "DES_Import_Back7"
        Me.DES_Import_Back7.Size = New System.Drawing.Size(546, 20)
        Me.DES_Import_Back7.TabIndex = 2214
        Me.DES_Import_Back7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Back6
        '
        Me.DES_Import_Back6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Back6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Back6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Back6.Location = New System.Drawing.Point(35, 178)
        Me.DES_Import_Back6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Back6.Name = "DES_Import_Back6"
        Me.DES_Import_Back6.Size = New System.Drawing.Size(546, 20)
        Me.DES_Import_Back6.TabIndex = 2213
        Me.DES_Import_Back6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Back5
        '
        Me.DES_Import_Back5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Back5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Back5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Back5.Location = New System.Drawing.Point(35, 152)
        Me.DES_Import_Back5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Back5.Name = "DES_Import_Back5"
        Me.DES_Import_Back5.Size = New System.Drawing.Size(546, 20)
        Me.DES_Import_Back5.TabIndex = 2212
        Me.DES_Import_Back5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Back4
        '
        Me.DES_Import_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Back4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Back4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Back4.Location = New System.Drawing.Point(35, 126)
        Me.DES_Import_Back4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Back4.Name = "DES_Import_Back4"
        Me.DES_Import_Back4.Size = New System.Drawing.Size(546, 20)
        Me.DES_Import_Back4.TabIndex = 2211
        Me.DES_Import_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Back3
        '
        Me.DES_Import_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Back3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Back3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Back3.Location = New System.Drawing.Point(35, 100)
        Me.DES_Import_Back3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Back3.Name = "DES_Import_Back3"
        Me.DES_Import_Back3.Size = New System.Drawing.Size(546, 20)
        Me.DES_Import_Back3.TabIndex = 2210
        Me.DES_Import_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Back2
        '
        Me.DES_Import_Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Back2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Back2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Back2.Location = New System.Drawing.Point(35, 74)
        Me.DES_Import_Back2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Back2.Name = "DES_Import_Back2"
        Me.DES_Import_Back2.Size = New System.Drawing.Size(546, 20)
        Me.DES_Import_Back2.TabIndex = 2209
        Me.DES_Import_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Import_Back1
        '
        Me.DES_Import_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Import_Back1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Import_Back1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Import_Back1.Location = New System.Drawing.Point(35, 48)
        Me.DES_Import_Back1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Import_Back1.Name = "DES_Import_Back1"
        Me.DES_Import_Back1.Size = New System.Drawing.Size(546, 20)
        Me.DES_Import_Back1.TabIndex = 2208
        Me.DES_Import_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Imports_Highlight
        '
        Me.DES_Imports_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Imports_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Imports_Highlight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Imports_Highlight.Location = New System.Drawing.Point(32, 45)
        Me.DES_Imports_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Imports_Highlight.Name = "DES_Imports_Highlight"
        Me.DES_Imports_Highlight.Size = New System.Drawing.Size(552, 26)
        Me.DES_Imports_Highlight.TabIndex = 1221
        Me.DES_Imports_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_DES_Exports
        '
        Me.FRM_DES_Exports.BackColor = System.Drawing.Color.Black
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Exports_SRT_Balance)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Exports_SRT_Price)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Icon10)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Icon9)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Icon8)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Icon7)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Icon6)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Icon5)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Icon4)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Icon3)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Icon2)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Icon1)
        Me.FRM_DES_Exports.Controls.Add(Me.Label17)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Exports_TypeIcon)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Exports_SRT_Stock)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Exports_SRT_Name)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Stock10)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Stock9)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Stock8)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Stock7)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Stock6)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Stock5)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Stock4)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Stock3)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Stock2)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Stock1)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Balance10)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Price10)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Balance9)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Price9)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Balance8)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Price8)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Balance7)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Price7)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Balance6)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Price6)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Balance5)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Price5)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Balance4)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Price4)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Balance3)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Price3)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Balance2)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Price2)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Balance1)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Price1)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_SB_Export)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Name10)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Name9)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Name8)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Name7)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Name6)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Name5)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Name4)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Name3)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Name2)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Name1)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Back10)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Back9)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Back8)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Back7)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Back6)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Back5)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Back4)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Back3)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Back2)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Export_Back1)
        Me.FRM_DES_Exports.Controls.Add(Me.DES_Exports_Highlight)
        Me.FRM_DES_Exports.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_DES_Exports.ForeColor = System.Drawing.Color.White
        Me.FRM_DES_Exports.Location = New System.Drawing.Point(1248, 467)
        Me.FRM_DES_Exports.Name = "FRM_DES_Exports"
        Me.FRM_DES_Exports.Size = New System.Drawing.Size(610, 313)
        Me.FRM_DES_Exports.TabIndex = 2209
        Me.FRM_DES_Exports.TabStop = False
        '
        'DES_Exports_SRT_Balance
        '
        Me.DES_Exports_SRT_Balance.AutoEllipsis = True
        Me.DES_Exports_SRT_Balance.BackColor = System.Drawing.Color.Black
        Me.DES_Exports_SRT_Balance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Exports_SRT_Balance.ForeColor = System.Drawing.Color.White
        Me.DES_Exports_SRT_Balance.Location = New System.Drawing.Point(491, 18)
        Me.DES_Exports_SRT_Balance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Exports_SRT_Balance.Name = "DES_Exports_SRT_Balance"
        Me.DES_Exports_SRT_Balance.Size = New System.Drawing.Size(90, 20)
        Me.DES_Exports_SRT_Balance.TabIndex = 2207
        Me.DES_Exports_SRT_Balance.Text = "BALANCE"
        Me.DES_Exports_SRT_Balance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Exports_SRT_Price
        '
        Me.DES_Exports_SRT_Price.AutoEllipsis = True
        Me.DES_Exports_SRT_Price.BackColor = System.Drawing.Color.Black
        Me.DES_Exports_SRT_Price.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Exports_SRT_Price.ForeColor = System.Drawing.Color.White
        Me.DES_Exports_SRT_Price.Location = New System.Drawing.Point(393, 18)
        Me.DES_Exports_SRT_Price.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Exports_SRT_Price.Name = "DES_Exports_SRT_Price"
        Me.DES_Exports_SRT_Price.Size = New System.Drawing.Size(90, 20)
        Me.DES_Exports_SRT_Price.TabIndex = 2206
        Me.DES_Exports_SRT_Price.Text = "PRICE"
        Me.DES_Exports_SRT_Price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Export_Icon10
        '
        Me.DES_Export_Icon10.BackColor = System.Drawing.Color.Black
        Me.DES_Export_Icon10.Location = New System.Drawing.Point(6, 282)
        Me.DES_Export_Icon10.Name = "DES_Export_Icon10"
        Me.DES_Export_Icon10.Size = New System.Drawing.Size(20, 20)
        Me.DES_Export_Icon10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_Export_Icon10.TabIndex = 2205
        Me.DES_Export_Icon10.TabStop = False
        '
        'DES_Export_Icon9
        '
        Me.DES_Export_Icon9.BackColor = System.Drawing.Color.Black
        Me.DES_Export_Icon9.Location = New System.Drawing.Point(6, 256)
        Me.DES_Export_Icon9.Name = "DES_Export_Icon9"
        Me.DES_Export_Icon9.Size = New System.Drawing.Size(20, 20)
        Me.DES_Export_Icon9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_Export_Icon9.TabIndex = 2204
        Me.DES_Export_Icon9.TabStop = False
        '
        'DES_Export_Icon8
        '
        Me.DES_Export_Icon8.BackColor = System.Drawing.Color.Black
        Me.DES_Export_Icon8.Location = New System.Drawing.Point(6, 230)
        Me.DES_Export_Icon8.Name = "DES_Export_Icon8"
        Me.DES_Export_Icon8.Size = New System.Drawing.Size(20, 20)
        Me.DES_Export_Icon8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_Export_Icon8.TabIndex = 2203
        Me.DES_Export_Icon8.TabStop = False
        '
        'DES_Export_Icon7
        '
        Me.DES_Export_Icon7.BackColor = System.Drawing.Color.Black
        Me.DES_Export_Icon7.Location = New System.Drawing.Point(6, 204)
        Me.DES_Export_Icon7.Name = "DES_Export_Icon7"
        Me.DES_Export_Icon7.Size = New System.Drawing.Size(20, 20)
        Me.DES_Export_Icon7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_Export_Icon7.TabIndex = 2202
        Me.DES_Export_Icon7.TabStop = False
        '
        'DES_Export_Icon6
        '
        Me.DES_Export_Icon6.BackColor = System.Drawing.Color.Black
        Me.DES_Export_Icon6.Location = New System.Drawing.Point(6, 178)
        Me.DES_Export_Icon6.Name = "DES_Export_Icon6"
        Me.DES_Export_Icon6.Size = New System.Drawing.Size(20, 20)
        Me.DES_Export_Icon6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_Export_Icon6.TabIndex = 2201
        Me.DES_Export_Icon6.TabStop = False
        '
        'DES_Export_Icon5
        '
        Me.DES_Export_Icon5.BackColor = System.Drawing.Color.Black
        Me.DES_Export_Icon5.Location = New System.Drawing.Point(6, 152)
        Me.DES_Export_Icon5.Name = "DES_Export_Icon5"
        Me.DES_Export_Icon5.Size = New System.Drawing.Size(20, 20)
        Me.DES_Export_Icon5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_Export_Icon5.TabIndex = 2200
        Me.DES_Export_Icon5.TabStop = False
        '
        'DES_Export_Icon4
        '
        Me.DES_Export_Icon4.BackColor = System.Drawing.Color.Black
        Me.DES_Export_Icon4.Location = New System.Drawing.Point(6, 126)
        Me.DES_Export_Icon4.Name = "DES_Export_Icon4"
        Me.DES_Export_Icon4.Size = New System.Drawing.Size(20, 20)
        Me.DES_Export_Icon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_Export_Icon4.TabIndex = 2199
        Me.DES_Export_Icon4.TabStop = False
        '
        'DES_Export_Icon3
        '
        Me.DES_Export_Icon3.BackColor = System.Drawing.Color.Black
        Me.DES_Export_Icon3.Location = New System.Drawing.Point(6, 100)
        Me.DES_Export_Icon3.Name = "DES_Export_Icon3"
        Me.DES_Export_Icon3.Size = New System.Drawing.Size(20, 20)
        Me.DES_Export_Icon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_Export_Icon3.TabIndex = 2198
        Me.DES_Export_Icon3.TabStop = False
        '
        'DES_Export_Icon2
        '
        Me.DES_Export_Icon2.BackColor = System.Drawing.Color.Black
        Me.DES_Export_Icon2.Location = New System.Drawing.Point(6, 74)
        Me.DES_Export_Icon2.Name = "DES_Export_Icon2"
        Me.DES_Export_Icon2.Size = New System.Drawing.Size(20, 20)
        Me.DES_Export_Icon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_Export_Icon2.TabIndex = 2197
        Me.DES_Export_Icon2.TabStop = False
        '
        'DES_Export_Icon1
        '
        Me.DES_Export_Icon1.BackColor = System.Drawing.Color.Black
        Me.DES_Export_Icon1.Location = New System.Drawing.Point(6, 48)
        Me.DES_Export_Icon1.Name = "DES_Export_Icon1"
        Me.DES_Export_Icon1.Size = New System.Drawing.Size(20, 20)
        Me.DES_Export_Icon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_Export_Icon1.TabIndex = 2196
        Me.DES_Export_Icon1.TabStop = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(6, 38)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(575, 1)
        Me.Label17.TabIndex = 2195
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Exports_TypeIcon
        '
        Me.DES_Exports_TypeIcon.Image = My.Resources.Resources.Commodity_off
        Me.DES_Exports_TypeIcon.Location = New System.Drawing.Point(6, 18)
        Me.DES_Exports_TypeIcon.Name = "DES_Exports_TypeIcon"
        Me.DES_Exports_TypeIcon.Size = New System.Drawing.Size(20, 20)
        Me.DES_Exports_TypeIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_Exports_TypeIcon.TabIndex = 2194
        Me.DES_Exports_TypeIcon.TabStop = False
        '
        'DES_Exports_SRT_Stock
        '
        Me.DES_Exports_SRT_Stock.AutoEllipsis = True
        Me.DES_Exports_SRT_Stock.BackColor = System.Drawing.Color.Black
        Me.DES_Exports_SRT_Stock.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Exports_SRT_Stock.ForeColor = System.Drawing.Color.White
        Me.DES_Exports_SRT_Stock.Location = New System.Drawing.Point(295, 18)
        Me.DES_Exports_SRT_Stock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Exports_SRT_Stock.Name = "DES_Exports_SRT_Stock"
        Me.DES_Exports_SRT_Stock.Size = New System.Drawing.Size(90, 20)
        Me.DES_Exports_SRT_Stock.TabIndex = 2193
        Me.DES_Exports_SRT_Stock.Text = "STOCK"
        Me.DES_Exports_SRT_Stock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Exports_SRT_Name
        '
        Me.DES_Exports_SRT_Name.AutoEllipsis = True
        Me.DES_Exports_SRT_Name.BackColor = System.Drawing.Color.Black
        Me.DES_Exports_SRT_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Exports_SRT_Name.ForeColor = System.Drawing.Color.White
        Me.DES_Exports_SRT_Name.Location = New System.Drawing.Point(35, 18)
        Me.DES_Exports_SRT_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Exports_SRT_Name.Name = "DES_Exports_SRT_Name"
        Me.DES_Exports_SRT_Name.Size = New System.Drawing.Size(252, 20)
        Me.DES_Exports_SRT_Name.TabIndex = 2192
        Me.DES_Exports_SRT_Name.Text = "COMMODITY"
        Me.DES_Exports_SRT_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Export_Stock10
        '
        Me.DES_Export_Stock10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Stock10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Stock10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Stock10.Location = New System.Drawing.Point(295, 282)
        Me.DES_Export_Stock10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Stock10.Name = "DES_Export_Stock10"
        Me.DES_Export_Stock10.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Stock10.TabIndex = 1233
        Me.DES_Export_Stock10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Stock9
        '
        Me.DES_Export_Stock9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Stock9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Stock9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Stock9.Location = New System.Drawing.Point(295, 256)
        Me.DES_Export_Stock9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Stock9.Name = "DES_Export_Stock9"
        Me.DES_Export_Stock9.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Stock9.TabIndex = 1232
        Me.DES_Export_Stock9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Stock8
        '
        Me.DES_Export_Stock8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Stock8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Stock8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Stock8.Location = New System.Drawing.Point(295, 230)
        Me.DES_Export_Stock8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Stock8.Name = "DES_Export_Stock8"
        Me.DES_Export_Stock8.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Stock8.TabIndex = 1231
        Me.DES_Export_Stock8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Stock7
        '
        Me.DES_Export_Stock7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Stock7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Stock7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Stock7.Location = New System.Drawing.Point(295, 204)
        Me.DES_Export_Stock7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Stock7.Name = "DES_Export_Stock7"
        Me.DES_Export_Stock7.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Stock7.TabIndex = 1230
        Me.DES_Export_Stock7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Stock6
        '
        Me.DES_Export_Stock6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Stock6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Stock6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Stock6.Location = New System.Drawing.Point(295, 178)
        Me.DES_Export_Stock6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Stock6.Name = "DES_Export_Stock6"
        Me.DES_Export_Stock6.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Stock6.TabIndex = 1228
        Me.DES_Export_Stock6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Stock5
        '
        Me.DES_Export_Stock5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Stock5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Stock5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Stock5.Location = New System.Drawing.Point(295, 152)
        Me.DES_Export_Stock5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Stock5.Name = "DES_Export_Stock5"
        Me.DES_Export_Stock5.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Stock5.TabIndex = 1227
        Me.DES_Export_Stock5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Stock4
        '
        Me.DES_Export_Stock4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Stock4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Stock4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Stock4.Location = New System.Drawing.Point(295, 126)
        Me.DES_Export_Stock4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Stock4.Name = "DES_Export_Stock4"
        Me.DES_Export_Stock4.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Stock4.TabIndex = 1226
        Me.DES_Export_Stock4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Stock3
        '
        Me.DES_Export_Stock3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Stock3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Stock3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Stock3.Location = New System.Drawing.Point(295, 100)
        Me.DES_Export_Stock3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Stock3.Name = "DES_Export_Stock3"
        Me.DES_Export_Stock3.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Stock3.TabIndex = 1225
        Me.DES_Export_Stock3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Stock2
        '
        Me.DES_Export_Stock2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Stock2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Stock2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Stock2.Location = New System.Drawing.Point(295, 74)
        Me.DES_Export_Stock2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Stock2.Name = "DES_Export_Stock2"
        Me.DES_Export_Stock2.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Stock2.TabIndex = 1224
        Me.DES_Export_Stock2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Stock1
        '
        Me.DES_Export_Stock1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Stock1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Stock1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Stock1.Location = New System.Drawing.Point(295, 48)
        Me.DES_Export_Stock1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Stock1.Name = "DES_Export_Stock1"
        Me.DES_Export_Stock1.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Stock1.TabIndex = 1223
        Me.DES_Export_Stock1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Balance10
        '
        Me.DES_Export_Balance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Balance10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Balance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Balance10.Location = New System.Drawing.Point(491, 282)
        Me.DES_Export_Balance10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Balance10.Name = "DES_Export_Balance10"
        Me.DES_Export_Balance10.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Balance10.TabIndex = 715
        Me.DES_Export_Balance10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Price10
        '
        Me.DES_Export_Price10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Price10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Price10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Price10.Location = New System.Drawing.Point(393, 282)
        Me.DES_Export_Price10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Price10.Name = "DES_Export_Price10"
        Me.DES_Export_Price10.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Price10.TabIndex = 714
        Me.DES_Export_Price10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Balance9
        '
        Me.DES_Export_Balance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Balance9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Balance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Balance9.Location = New System.Drawing.Point(491, 256)
        Me.DES_Export_Balance9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Balance9.Name = "DES_Export_Balance9"
        Me.DES_Export_Balance9.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Balance9.TabIndex = 712
        Me.DES_Export_Balance9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Price9
        '
        Me.DES_Export_Price9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Price9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Price9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Price9.Location = New System.Drawing.Point(393, 256)
        Me.DES_Export_Price9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Price9.Name = "DES_Export_Price9"
        Me.DES_Export_Price9.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Price9.TabIndex = 711
        Me.DES_Export_Price9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Balance8
        '
        Me.DES_Export_Balance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Balance8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Balance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Balance8.Location = New System.Drawing.Point(491, 230)
        Me.DES_Export_Balance8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Balance8.Name = "DES_Export_Balance8"
        Me.DES_Export_Balance8.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Balance8.TabIndex = 709
        Me.DES_Export_Balance8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Price8
        '
        Me.DES_Export_Price8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Price8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Price8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Price8.Location = New System.Drawing.Point(393, 230)
        Me.DES_Export_Price8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Price8.Name = "DES_Export_Price8"
        Me.DES_Export_Price8.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Price8.TabIndex = 708
        Me.DES_Export_Price8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Balance7
        '
        Me.DES_Export_Balance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Balance7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Balance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Balance7.Location = New System.Drawing.Point(491, 204)
        Me.DES_Export_Balance7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Balance7.Name = "DES_Export_Balance7"
        Me.DES_Export_Balance7.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Balance7.TabIndex = 706
        Me.DES_Export_Balance7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Price7
        '
        Me.DES_Export_Price7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Price7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Price7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Price7.Location = New System.Drawing.Point(393, 204)
        Me.DES_Export_Price7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Price7.Name = "DES_Export_Price7"
        Me.DES_Export_Price7.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Price7.TabIndex = 705
        Me.DES_Export_Price7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Balance6
        '
        Me.DES_Export_Balance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Balance6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Balance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Balance6.Location = New System.Drawing.Point(491, 178)
        Me.DES_Export_Balance6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Balance6.Name = "DES_Export_Balance6"
        Me.DES_Export_Balance6.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Balance6.TabIndex = 700
        Me.DES_Export_Balance6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Price6
        '
        Me.DES_Export_Price6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Price6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Price6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Price6.Location = New System.Drawing.Point(393, 178)
        Me.DES_Export_Price6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Price6.Name = "DES_Export_Price6"
        Me.DES_Export_Price6.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Price6.TabIndex = 699
        Me.DES_Export_Price6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Balance5
        '
        Me.DES_Export_Balance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Balance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Balance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Balance5.Location = New System.Drawing.Point(491, 152)
        Me.DES_Export_Balance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Balance5.Name = "DES_Export_Balance5"
        Me.DES_Export_Balance5.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Balance5.TabIndex = 697
        Me.DES_Export_Balance5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Price5
        '
        Me.DES_Export_Price5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Price5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Price5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Price5.Location = New System.Drawing.Point(393, 152)
        Me.DES_Export_Price5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Price5.Name = "DES_Export_Price5"
        Me.DES_Export_Price5.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Price5.TabIndex = 696
        Me.DES_Export_Price5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Balance4
        '
        Me.DES_Export_Balance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Balance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Balance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Balance4.Location = New System.Drawing.Point(491, 126)
        Me.DES_Export_Balance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Balance4.Name = "DES_Export_Balance4"
        Me.DES_Export_Balance4.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Balance4.TabIndex = 694
        Me.DES_Export_Balance4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Price4
        '
        Me.DES_Export_Price4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Price4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Price4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Price4.Location = New System.Drawing.Point(393, 126)
        Me.DES_Export_Price4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Price4.Name = "DES_Export_Price4"
        Me.DES_Export_Price4.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Price4.TabIndex = 693
        Me.DES_Export_Price4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Balance3
        '
        Me.DES_Export_Balance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Balance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Balance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Balance3.Location = New System.Drawing.Point(491, 100)
        Me.DES_Export_Balance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Balance3.Name = "DES_Export_Balance3"
        Me.DES_Export_Balance3.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Balance3.TabIndex = 691
        Me.DES_Export_Balance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Price3
        '
        Me.DES_Export_Price3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Price3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Price3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Price3.Location = New System.Drawing.Point(393, 100)
        Me.DES_Export_Price3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Price3.Name = "DES_Export_Price3"
        Me.DES_Export_Price3.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Price3.TabIndex = 690
        Me.DES_Export_Price3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Balance2
        '
        Me.DES_Export_Balance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Balance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Balance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Balance2.Location = New System.Drawing.Point(491, 74)
        Me.DES_Export_Balance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Balance2.Name = "DES_Export_Balance2"
        Me.DES_Export_Balance2.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Balance2.TabIndex = 688
        Me.DES_Export_Balance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Price2
        '
        Me.DES_Export_Price2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Price2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Price2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Price2.Location = New System.Drawing.Point(393, 74)
        Me.DES_Export_Price2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Price2.Name = "DES_Export_Price2"
        Me.DES_Export_Price2.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Price2.TabIndex = 687
        Me.DES_Export_Price2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Balance1
        '
        Me.DES_Export_Balance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Balance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Balance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Balance1.Location = New System.Drawing.Point(491, 48)
        Me.DES_Export_Balance1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Balance1.Name = "DES_Export_Balance1"
        Me.DES_Export_Balance1.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Balance1.TabIndex = 685
        Me.DES_Export_Balance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Export_Price1
        '
        Me.DES_Export_Price1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Price1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Price1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Price1.Location = New System.Drawing.Point(393, 48)
        Me.DES_Export_Price1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Price1.Name = "DES_Export_Price1"
    End Sub
End Class
