Partial Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Panel_Route_Finder))
        Me.Back8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Back8.Location = New System.Drawing.Point(10, 858)
        Me.Back8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back8.Name = "Back8"
        Me.Back8.Size = New System.Drawing.Size(2154, 104)
        Me.Back8.TabIndex = 1342
        Me.Back8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Total7
        '
        Me.Total7.AutoEllipsis = True
        Me.Total7.BackColor = System.Drawing.Color.Black
        Me.Total7.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Total7.ForeColor = System.Drawing.Color.White
        Me.Total7.Location = New System.Drawing.Point(1989, 762)
        Me.Total7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Total7.Name = "Total7"
        Me.Total7.Size = New System.Drawing.Size(170, 75)
        Me.Total7.TabIndex = 1322
        Me.Total7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Distance7
        '
        Me.Distance7.BackColor = System.Drawing.Color.Black
        Me.Distance7.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Distance7.ForeColor = System.Drawing.Color.White
        Me.Distance7.Location = New System.Drawing.Point(1830, 762)
        Me.Distance7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Distance7.Name = "Distance7"
        Me.Distance7.Size = New System.Drawing.Size(152, 74)
        Me.Distance7.TabIndex = 1319
        Me.Distance7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Market7
        '
        Me.From_Market7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Market7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Market7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Market7.Location = New System.Drawing.Point(128, 806)
        Me.From_Market7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Market7.Name = "From_Market7"
        Me.From_Market7.Size = New System.Drawing.Size(1695, 31)
        Me.From_Market7.TabIndex = 1317
        Me.From_Market7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'To_Market7
        '
        Me.To_Market7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Market7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Market7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Market7.Location = New System.Drawing.Point(128, 762)
        Me.To_Market7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Market7.Name = "To_Market7"
        Me.To_Market7.Size = New System.Drawing.Size(1695, 31)
        Me.To_Market7.TabIndex = 1316
        Me.To_Market7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'From_Planetary7
        '
        Me.From_Planetary7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.From_Planetary7.Image = CType(resources.GetObject("From_Planetary7.Image"), System.Drawing.Image)
        Me.From_Planetary7.Location = New System.Drawing.Point(72, 802)
        Me.From_Planetary7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.From_Planetary7.Name = "From_Planetary7"
        Me.From_Planetary7.Size = New System.Drawing.Size(39, 40)
        Me.From_Planetary7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.From_Planetary7.TabIndex = 1328
        Me.From_Planetary7.TabStop = False
        '
        'To_Planetary7
        '
        Me.To_Planetary7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.To_Planetary7.Image = CType(resources.GetObject("To_Planetary7.Image"), System.Drawing.Image)
        Me.To_Planetary7.Location = New System.Drawing.Point(72, 751)
        Me.To_Planetary7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.To_Planetary7.Name = "To_Planetary7"
        Me.To_Planetary7.Size = New System.Drawing.Size(39, 40)
        Me.To_Planetary7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.To_Planetary7.TabIndex = 1327
        Me.To_Planetary7.TabStop = False
        '
        'From_Icon7
        '
        Me.From_Icon7.BackColor = System.Drawing.Color.Black
        Me.From_Icon7.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.From_Icon7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Icon7.Location = New System.Drawing.Point(15, 800)
        Me.From_Icon7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Icon7.Name = "From_Icon7"
        Me.From_Icon7.Size = New System.Drawing.Size(50, 38)
        Me.From_Icon7.TabIndex = 1326
        Me.From_Icon7.Text = "`"
        Me.From_Icon7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'To_Icon7
        '
        Me.To_Icon7.BackColor = System.Drawing.Color.Black
        Me.To_Icon7.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.To_Icon7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Icon7.Location = New System.Drawing.Point(15, 755)
        Me.To_Icon7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Icon7.Name = "To_Icon7"
        Me.To_Icon7.Size = New System.Drawing.Size(50, 38)
        Me.To_Icon7.TabIndex = 1324
        Me.To_Icon7.Text = "a"
        Me.To_Icon7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Back7
        '
        Me.Back7.BackColor = System.Drawing.Color.Black
        Me.Back7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Back7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back7.ForeColor = System.Drawing.Color.Black
        Me.Back7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Back7.Location = New System.Drawing.Point(10, 745)
        Me.Back7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back7.Name = "Back7"
        Me.Back7.Size = New System.Drawing.Size(2154, 104)
        Me.Back7.TabIndex = 1325
        Me.Back7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Total6
        '
        Me.Total6.AutoEllipsis = True
        Me.Total6.BackColor = System.Drawing.Color.Black
        Me.Total6.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Total6.ForeColor = System.Drawing.Color.White
        Me.Total6.Location = New System.Drawing.Point(1989, 648)
        Me.Total6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Total6.Name = "Total6"
        Me.Total6.Size = New System.Drawing.Size(170, 75)
        Me.Total6.TabIndex = 1305
        Me.Total6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Distance6
        '
        Me.Distance6.BackColor = System.Drawing.Color.Black
        Me.Distance6.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Distance6.ForeColor = System.Drawing.Color.White
        Me.Distance6.Location = New System.Drawing.Point(1830, 648)
        Me.Distance6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Distance6.Name = "Distance6"
        Me.Distance6.Size = New System.Drawing.Size(152, 74)
        Me.Distance6.TabIndex = 1302
        Me.Distance6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Market6
        '
        Me.From_Market6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Market6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Market6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Market6.Location = New System.Drawing.Point(128, 692)
        Me.From_Market6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Market6.Name = "From_Market6"
        Me.From_Market6.Size = New System.Drawing.Size(1695, 31)
        Me.From_Market6.TabIndex = 1300
        Me.From_Market6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'To_Market6
        '
        Me.To_Market6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Market6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Market6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Market6.Location = New System.Drawing.Point(128, 648)
        Me.To_Market6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Market6.Name = "To_Market6"
        Me.To_Market6.Size = New System.Drawing.Size(1695, 31)
        Me.To_Market6.TabIndex = 1299
        Me.To_Market6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'From_Planetary6
        '
        Me.From_Planetary6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.From_Planetary6.Image = CType(resources.GetObject("From_Planetary6.Image"), System.Drawing.Image)
        Me.From_Planetary6.Location = New System.Drawing.Point(72, 688)
        Me.From_Planetary6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.From_Planetary6.Name = "From_Planetary6"
        Me.From_Planetary6.Size = New System.Drawing.Size(39, 40)
        Me.From_Planetary6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.From_Planetary6.TabIndex = 1311
        Me.From_Planetary6.TabStop = False
        '
        'To_Planetary6
        '
        Me.To_Planetary6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.To_Planetary6.Image = CType(resources.GetObject("To_Planetary6.Image"), System.Drawing.Image)
        Me.To_Planetary6.Location = New System.Drawing.Point(72, 637)
        Me.To_Planetary6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.To_Planetary6.Name = "To_Planetary6"
        Me.To_Planetary6.Size = New System.Drawing.Size(39, 40)
        Me.To_Planetary6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.To_Planetary6.TabIndex = 1310
        Me.To_Planetary6.TabStop = False
        '
        'From_Icon6
        '
        Me.From_Icon6.BackColor = System.Drawing.Color.Black
        Me.From_Icon6.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.From_Icon6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Icon6.Location = New System.Drawing.Point(15, 686)
        Me.From_Icon6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Icon6.Name = "From_Icon6"
        Me.From_Icon6.Size = New System.Drawing.Size(50, 38)
        Me.From_Icon6.TabIndex = 1309
        Me.From_Icon6.Text = "`"
        Me.From_Icon6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'To_Icon6
        '
        Me.To_Icon6.BackColor = System.Drawing.Color.Black
        Me.To_Icon6.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.To_Icon6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Icon6.Location = New System.Drawing.Point(15, 642)
        Me.To_Icon6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Icon6.Name = "To_Icon6"
        Me.To_Icon6.Size = New System.Drawing.Size(50, 38)
        Me.To_Icon6.TabIndex = 1307
        Me.To_Icon6.Text = "a"
        Me.To_Icon6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Back6
        '
        Me.Back6.BackColor = System.Drawing.Color.Black
        Me.Back6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Back6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back6.ForeColor = System.Drawing.Color.Black
        Me.Back6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Back6.Location = New System.Drawing.Point(10, 634)
        Me.Back6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back6.Name = "Back6"
        Me.Back6.Size = New System.Drawing.Size(2154, 104)
        Me.Back6.TabIndex = 1308
        Me.Back6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Total5
        '
        Me.Total5.AutoEllipsis = True
        Me.Total5.BackColor = System.Drawing.Color.Black
        Me.Total5.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Total5.ForeColor = System.Drawing.Color.White
        Me.Total5.Location = New System.Drawing.Point(1989, 537)
        Me.Total5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Total5.Name = "Total5"
        Me.Total5.Size = New System.Drawing.Size(170, 75)
        Me.Total5.TabIndex = 1288
        Me.Total5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Distance5
        '
        Me.Distance5.BackColor = System.Drawing.Color.Black
        Me.Distance5.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Distance5.ForeColor = System.Drawing.Color.White
        Me.Distance5.Location = New System.Drawing.Point(1830, 537)
        Me.Distance5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Distance5.Name = "Distance5"
        Me.Distance5.Size = New System.Drawing.Size(152, 74)
        Me.Distance5.TabIndex = 1285
        Me.Distance5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Market5
        '
        Me.From_Market5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Market5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Market5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Market5.Location = New System.Drawing.Point(128, 582)
        Me.From_Market5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Market5.Name = "From_Market5"
        Me.From_Market5.Size = New System.Drawing.Size(1695, 31)
        Me.From_Market5.TabIndex = 1283
        Me.From_Market5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'To_Market5
        '
        Me.To_Market5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Market5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Market5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Market5.Location = New System.Drawing.Point(128, 537)
        Me.To_Market5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Market5.Name = "To_Market5"
        Me.To_Market5.Size = New System.Drawing.Size(1695, 31)
        Me.To_Market5.TabIndex = 1282
        Me.To_Market5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'From_Planetary5
        '
        Me.From_Planetary5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.From_Planetary5.Image = CType(resources.GetObject("From_Planetary5.Image"), System.Drawing.Image)
        Me.From_Planetary5.Location = New System.Drawing.Point(72, 577)
        Me.From_Planetary5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.From_Planetary5.Name = "From_Planetary5"
        Me.From_Planetary5.Size = New System.Drawing.Size(39, 40)
        Me.From_Planetary5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.From_Planetary5.TabIndex = 1294
        Me.From_Planetary5.TabStop = False
        '
        'To_Planetary5
        '
        Me.To_Planetary5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.To_Planetary5.Image = CType(resources.GetObject("To_Planetary5.Image"), System.Drawing.Image)
        Me.To_Planetary5.Location = New System.Drawing.Point(72, 526)
        Me.To_Planetary5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.To_Planetary5.Name = "To_Planetary5"
        Me.To_Planetary5.Size = New System.Drawing.Size(39, 40)
        Me.To_Planetary5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.To_Planetary5.TabIndex = 1293
        Me.To_Planetary5.TabStop = False
        '
        'From_Icon5
        '
        Me.From_Icon5.BackColor = System.Drawing.Color.Black
        Me.From_Icon5.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.From_Icon5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Icon5.Location = New System.Drawing.Point(15, 575)
        Me.From_Icon5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Icon5.Name = "From_Icon5"
        Me.From_Icon5.Size = New System.Drawing.Size(50, 38)
        Me.From_Icon5.TabIndex = 1292
        Me.From_Icon5.Text = "`"
        Me.From_Icon5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'To_Icon5
        '
        Me.To_Icon5.BackColor = System.Drawing.Color.Black
        Me.To_Icon5.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.To_Icon5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Icon5.Location = New System.Drawing.Point(15, 531)
        Me.To_Icon5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Icon5.Name = "To_Icon5"
        Me.To_Icon5.Size = New System.Drawing.Size(50, 38)
        Me.To_Icon5.TabIndex = 1290
        Me.To_Icon5.Text = "a"
        Me.To_Icon5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Back5
        '
        Me.Back5.BackColor = System.Drawing.Color.Black
        Me.Back5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Back5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back5.ForeColor = System.Drawing.Color.Black
        Me.Back5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Back5.Location = New System.Drawing.Point(10, 523)
        Me.Back5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back5.Name = "Back5"
        Me.Back5.Size = New System.Drawing.Size(2154, 104)
        Me.Back5.TabIndex = 1291
        Me.Back5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Total4
        '
        Me.Total4.AutoEllipsis = True
        Me.Total4.BackColor = System.Drawing.Color.Black
        Me.Total4.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Total4.ForeColor = System.Drawing.Color.White
        Me.Total4.Location = New System.Drawing.Point(1989, 426)
        Me.Total4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Total4.Name = "Total4"
        Me.Total4.Size = New System.Drawing.Size(170, 75)
        Me.Total4.TabIndex = 1270
        Me.Total4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Distance4
        '
        Me.Distance4.BackColor = System.Drawing.Color.Black
        Me.Distance4.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Distance4.ForeColor = System.Drawing.Color.White
        Me.Distance4.Location = New System.Drawing.Point(1830, 426)
        Me.Distance4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Distance4.Name = "Distance4"
        Me.Distance4.Size = New System.Drawing.Size(152, 74)
        Me.Distance4.TabIndex = 1267
        Me.Distance4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Market4
        '
        Me.From_Market4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Market4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Market4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Market4.Location = New System.Drawing.Point(128, 471)
        Me.From_Market4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Market4.Name = "From_Market4"
        Me.From_Market4.Size = New System.Drawing.Size(1695, 31)
        Me.From_Market4.TabIndex = 1265
        Me.From_Market4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'To_Market4
        '
        Me.To_Market4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Market4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Market4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Market4.Location = New System.Drawing.Point(128, 426)
        Me.To_Market4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Market4.Name = "To_Market4"
        Me.To_Market4.Size = New System.Drawing.Size(1695, 31)
        Me.To_Market4.TabIndex = 1264
        Me.To_Market4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'From_Planetary4
        '
        Me.From_Planetary4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.From_Planetary4.Image = CType(resources.GetObject("From_Planetary4.Image"), System.Drawing.Image)
        Me.From_Planetary4.Location = New System.Drawing.Point(72, 466)
        Me.From_Planetary4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.From_Planetary4.Name = "From_Planetary4"
        Me.From_Planetary4.Size = New System.Drawing.Size(39, 40)
        Me.From_Planetary4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.From_Planetary4.TabIndex = 1277
        Me.From_Planetary4.TabStop = False
        '
        'To_Planetary4
        '
        Me.To_Planetary4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.To_Planetary4.Image = CType(resources.GetObject("To_Planetary4.Image"), System.Drawing.Image)
        Me.To_Planetary4.Location = New System.Drawing.Point(72, 415)
        Me.To_Planetary4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.To_Planetary4.Name = "To_Planetary4"
        Me.To_Planetary4.Size = New System.Drawing.Size(39, 40)
        Me.To_Planetary4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.To_Planetary4.TabIndex = 1276
        Me.To_Planetary4.TabStop = False
        '
        'From_Icon4
        '
        Me.From_Icon4.BackColor = System.Drawing.Color.Black
        Me.From_Icon4.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.From_Icon4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Icon4.Location = New System.Drawing.Point(15, 465)
        Me.From_Icon4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Icon4.Name = "From_Icon4"
        Me.From_Icon4.Size = New System.Drawing.Size(50, 38)
        Me.From_Icon4.TabIndex = 1275
        Me.From_Icon4.Text = "`"
        Me.From_Icon4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'To_Icon4
        '
        Me.To_Icon4.BackColor = System.Drawing.Color.Black
        Me.To_Icon4.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.To_Icon4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Icon4.Location = New System.Drawing.Point(15, 420)
        Me.To_Icon4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Icon4.Name = "To_Icon4"
        Me.To_Icon4.Size = New System.Drawing.Size(50, 38)
        Me.To_Icon4.TabIndex = 1273
        Me.To_Icon4.Text = "a"
        Me.To_Icon4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Back4
        '
        Me.Back4.BackColor = System.Drawing.Color.Black
        Me.Back4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Back4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back4.ForeColor = System.Drawing.Color.Black
        Me.Back4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Back4.Location = New System.Drawing.Point(10, 412)
        Me.Back4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back4.Name = "Back4"
        Me.Back4.Size = New System.Drawing.Size(2154, 104)
        Me.Back4.TabIndex = 1274
        Me.Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Total3
        '
        Me.Total3.AutoEllipsis = True
        Me.Total3.BackColor = System.Drawing.Color.Black
        Me.Total3.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Total3.ForeColor = System.Drawing.Color.White
        Me.Total3.Location = New System.Drawing.Point(1989, 315)
        Me.Total3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Total3.Name = "Total3"
        Me.Total3.Size = New System.Drawing.Size(170, 75)
        Me.Total3.TabIndex = 1253
        Me.Total3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Distance3
        '
        Me.Distance3.BackColor = System.Drawing.Color.Black
        Me.Distance3.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Distance3.ForeColor = System.Drawing.Color.White
        Me.Distance3.Location = New System.Drawing.Point(1830, 315)
        Me.Distance3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Distance3.Name = "Distance3"
        Me.Distance3.Size = New System.Drawing.Size(152, 74)
        Me.Distance3.TabIndex = 1250
        Me.Distance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Market3
        '
        Me.From_Market3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Market3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Market3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Market3.Location = New System.Drawing.Point(128, 360)
        Me.From_Market3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Market3.Name = "From_Market3"
        Me.From_Market3.Size = New System.Drawing.Size(1695, 31)
        Me.From_Market3.TabIndex = 1248
        Me.From_Market3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'To_Market3
        '
        Me.To_Market3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Market3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Market3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Market3.Location = New System.Drawing.Point(128, 315)
        Me.To_Market3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Market3.Name = "To_Market3"
        Me.To_Market3.Size = New System.Drawing.Size(1695, 31)
        Me.To_Market3.TabIndex = 1247
        Me.To_Market3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'From_Planetary3
        '
        Me.From_Planetary3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.From_Planetary3.Image = CType(resources.GetObject("From_Planetary3.Image"), System.Drawing.Image)
        Me.From_Planetary3.Location = New System.Drawing.Point(72, 355)
        Me.From_Planetary3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.From_Planetary3.Name = "From_Planetary3"
        Me.From_Planetary3.Size = New System.Drawing.Size(39, 40)
        Me.From_Planetary3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.From_Planetary3.TabIndex = 1259
        Me.From_Planetary3.TabStop = False
        '
        'To_Planetary3
        '
        Me.To_Planetary3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.To_Planetary3.Image = CType(resources.GetObject("To_Planetary3.Image"), System.Drawing.Image)
        Me.To_Planetary3.Location = New System.Drawing.Point(72, 305)
        Me.To_Planetary3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.To_Planetary3.Name = "To_Planetary3"
        Me.To_Planetary3.Size = New System.Drawing.Size(39, 40)
        Me.To_Planetary3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.To_Planetary3.TabIndex = 1258
        Me.To_Planetary3.TabStop = False
        '
        'From_Icon3
        '
        Me.From_Icon3.BackColor = System.Drawing.Color.Black
        Me.From_Icon3.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.From_Icon3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Icon3.Location = New System.Drawing.Point(15, 354)
        Me.From_Icon3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Icon3.Name = "From_Icon3"
        Me.From_Icon3.Size = New System.Drawing.Size(50, 38)
        Me.From_Icon3.TabIndex = 1257
        Me.From_Icon3.Text = "`"
        Me.From_Icon3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'To_Icon3
        '
        Me.To_Icon3.BackColor = System.Drawing.Color.Black
        Me.To_Icon3.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.To_Icon3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Icon3.Location = New System.Drawing.Point(15, 309)
        Me.To_Icon3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Icon3.Name = "To_Icon3"
        Me.To_Icon3.Size = New System.Drawing.Size(50, 38)
        Me.To_Icon3.TabIndex = 1255
        Me.To_Icon3.Text = "a"
        Me.To_Icon3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Back3
        '
        Me.Back3.BackColor = System.Drawing.Color.Black
        Me.Back3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Back3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back3.ForeColor = System.Drawing.Color.Black
        Me.Back3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Back3.Location = New System.Drawing.Point(10, 302)
        Me.Back3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back3.Name = "Back3"
        Me.Back3.Size = New System.Drawing.Size(2154, 104)
        Me.Back3.TabIndex = 1256
        Me.Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Total2
        '
        Me.Total2.AutoEllipsis = True
        Me.Total2.BackColor = System.Drawing.Color.Black
        Me.Total2.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Total2.ForeColor = System.Drawing.Color.White
        Me.Total2.Location = New System.Drawing.Point(1989, 205)
        Me.Total2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Total2.Name = "Total2"
        Me.Total2.Size = New System.Drawing.Size(170, 75)
        Me.Total2.TabIndex = 1235
        Me.Total2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Distance2
        '
        Me.Distance2.BackColor = System.Drawing.Color.Black
        Me.Distance2.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Distance2.ForeColor = System.Drawing.Color.White
        Me.Distance2.Location = New System.Drawing.Point(1830, 205)
        Me.Distance2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Distance2.Name = "Distance2"
        Me.Distance2.Size = New System.Drawing.Size(152, 74)
        Me.Distance2.TabIndex = 1232
        Me.Distance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Market2
        '
        Me.From_Market2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Market2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Market2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Market2.Location = New System.Drawing.Point(128, 249)
        Me.From_Market2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Market2.Name = "From_Market2"
        Me.From_Market2.Size = New System.Drawing.Size(1695, 31)
        Me.From_Market2.TabIndex = 1230
        Me.From_Market2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'To_Market2
        '
        Me.To_Market2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Market2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Market2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Market2.Location = New System.Drawing.Point(128, 205)
        Me.To_Market2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Market2.Name = "To_Market2"
        Me.To_Market2.Size = New System.Drawing.Size(1695, 31)
        Me.To_Market2.TabIndex = 1229
        Me.To_Market2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'From_Planetary2
        '
        Me.From_Planetary2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.From_Planetary2.Image = CType(resources.GetObject("From_Planetary2.Image"), System.Drawing.Image)
        Me.From_Planetary2.Location = New System.Drawing.Point(72, 245)
        Me.From_Planetary2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.From_Planetary2.Name = "From_Planetary2"
        Me.From_Planetary2.Size = New System.Drawing.Size(39, 40)
        Me.From_Planetary2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.From_Planetary2.TabIndex = 1242
        Me.From_Planetary2.TabStop = False
        '
        'To_Planetary2
        '
        Me.To_Planetary2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.To_Planetary2.Image = CType(resources.GetObject("To_Planetary2.Image"), System.Drawing.Image)
        Me.To_Planetary2.Location = New System.Drawing.Point(72, 194)
        Me.To_Planetary2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.To_Planetary2.Name = "To_Planetary2"
        Me.To_Planetary2.Size = New System.Drawing.Size(39, 40)
        Me.To_Planetary2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.To_Planetary2.TabIndex = 1241
        Me.To_Planetary2.TabStop = False
        '
        'From_Icon2
        '
        Me.From_Icon2.BackColor = System.Drawing.Color.Black
        Me.From_Icon2.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.From_Icon2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Icon2.Location = New System.Drawing.Point(15, 243)
        Me.From_Icon2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Icon2.Name = "From_Icon2"
        Me.From_Icon2.Size = New System.Drawing.Size(50, 38)
        Me.From_Icon2.TabIndex = 1240
        Me.From_Icon2.Text = "`"
        Me.From_Icon2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'To_Icon2
        '
        Me.To_Icon2.BackColor = System.Drawing.Color.Black
        Me.To_Icon2.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.To_Icon2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Icon2.Location = New System.Drawing.Point(15, 198)
        Me.To_Icon2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Icon2.Name = "To_Icon2"
        Me.To_Icon2.Size = New System.Drawing.Size(50, 38)
        Me.To_Icon2.TabIndex = 1238
        Me.To_Icon2.Text = "a"
        Me.To_Icon2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Back2
        '
        Me.Back2.BackColor = System.Drawing.Color.Black
        Me.Back2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Back2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back2.ForeColor = System.Drawing.Color.Black
        Me.Back2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Back2.Location = New System.Drawing.Point(10, 191)
        Me.Back2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back2.Name = "Back2"
        Me.Back2.Size = New System.Drawing.Size(2154, 104)
        Me.Back2.TabIndex = 1239
        Me.Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Total1
        '
        Me.Total1.AutoEllipsis = True
        Me.Total1.BackColor = System.Drawing.Color.Black
        Me.Total1.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Total1.ForeColor = System.Drawing.Color.White
        Me.Total1.Location = New System.Drawing.Point(1989, 94)
        Me.Total1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Total1.Name = "Total1"
        Me.Total1.Size = New System.Drawing.Size(170, 75)
        Me.Total1.TabIndex = 903
        Me.Total1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Distance1
        '
        Me.Distance1.BackColor = System.Drawing.Color.Black
        Me.Distance1.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Distance1.ForeColor = System.Drawing.Color.White
        Me.Distance1.Location = New System.Drawing.Point(1830, 94)
        Me.Distance1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Distance1.Name = "Distance1"
        Me.Distance1.Size = New System.Drawing.Size(152, 74)
        Me.Distance1.TabIndex = 899
        Me.Distance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'From_Market1
        '
        Me.From_Market1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.From_Market1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.From_Market1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Market1.Location = New System.Drawing.Point(128, 138)
        Me.From_Market1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Market1.Name = "From_Market1"
        Me.From_Market1.Size = New System.Drawing.Size(1695, 31)
        Me.From_Market1.TabIndex = 897
        Me.From_Market1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'To_Market1
        '
        Me.To_Market1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.To_Market1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To_Market1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Market1.Location = New System.Drawing.Point(128, 94)
        Me.To_Market1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Market1.Name = "To_Market1"
        Me.To_Market1.Size = New System.Drawing.Size(1695, 31)
        Me.To_Market1.TabIndex = 896
        Me.To_Market1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'From_Planetary1
        '
        Me.From_Planetary1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.From_Planetary1.Image = CType(resources.GetObject("From_Planetary1.Image"), System.Drawing.Image)
        Me.From_Planetary1.Location = New System.Drawing.Point(72, 134)
        Me.From_Planetary1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.From_Planetary1.Name = "From_Planetary1"
        Me.From_Planetary1.Size = New System.Drawing.Size(39, 40)
        Me.From_Planetary1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.From_Planetary1.TabIndex = 1224
        Me.From_Planetary1.TabStop = False
        '
        'To_Planetary1
        '
        Me.To_Planetary1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.To_Planetary1.Image = CType(resources.GetObject("To_Planetary1.Image"), System.Drawing.Image)
        Me.To_Planetary1.Location = New System.Drawing.Point(72, 83)
        Me.To_Planetary1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.To_Planetary1.Name = "To_Planetary1"
        Me.To_Planetary1.Size = New System.Drawing.Size(39, 40)
        Me.To_Planetary1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.To_Planetary1.TabIndex = 1223
        Me.To_Planetary1.TabStop = False
        '
        'From_Icon1
        '
        Me.From_Icon1.BackColor = System.Drawing.Color.Black
        Me.From_Icon1.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.From_Icon1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.From_Icon1.Location = New System.Drawing.Point(15, 132)
        Me.From_Icon1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.From_Icon1.Name = "From_Icon1"
        Me.From_Icon1.Size = New System.Drawing.Size(50, 38)
        Me.From_Icon1.TabIndex = 1222
        Me.From_Icon1.Text = "`"
        Me.From_Icon1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'To_Icon1
        '
        Me.To_Icon1.BackColor = System.Drawing.Color.Black
        Me.To_Icon1.Font = New System.Drawing.Font("Wingdings 3", 16.0!)
        Me.To_Icon1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.To_Icon1.Location = New System.Drawing.Point(15, 88)
        Me.To_Icon1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.To_Icon1.Name = "To_Icon1"
        Me.To_Icon1.Size = New System.Drawing.Size(50, 38)
        Me.To_Icon1.TabIndex = 1220
        Me.To_Icon1.Text = "a"
        Me.To_Icon1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Back1
        '
        Me.Back1.BackColor = System.Drawing.Color.Black
        Me.Back1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Back1.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back1.ForeColor = System.Drawing.Color.White
        Me.Back1.Location = New System.Drawing.Point(10, 80)
        Me.Back1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Back1.Name = "Back1"
        Me.Back1.Size = New System.Drawing.Size(2154, 104)
        Me.Back1.TabIndex = 1221
        Me.Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TR_Scrollbar
        '
        Me.TR_Scrollbar.LargeChange = 1
        Me.TR_Scrollbar.Location = New System.Drawing.Point(2172, 77)
        Me.TR_Scrollbar.Maximum = 0
        Me.TR_Scrollbar.Name = "TR_Scrollbar"
        Me.TR_Scrollbar.Size = New System.Drawing.Size(25, 886)
        Me.TR_Scrollbar.TabIndex = 895
        '
        'Sort_Total
        '
        Me.Sort_Total.AutoEllipsis = True
        Me.Sort_Total.BackColor = System.Drawing.Color.Black
        Me.Sort_Total.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sort_Total.ForeColor = System.Drawing.Color.White
        Me.Sort_Total.Location = New System.Drawing.Point(1989, 31)
        Me.Sort_Total.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_Total.Name = "Sort_Total"
        Me.Sort_Total.Size = New System.Drawing.Size(177, 31)
        Me.Sort_Total.TabIndex = 894
        Me.Sort_Total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sort_Distance
        '
        Me.Sort_Distance.AutoEllipsis = True
        Me.Sort_Distance.BackColor = System.Drawing.Color.Black
        Me.Sort_Distance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sort_Distance.ForeColor = System.Drawing.Color.White
        Me.Sort_Distance.Location = New System.Drawing.Point(1830, 31)
        Me.Sort_Distance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_Distance.Name = "Sort_Distance"
        Me.Sort_Distance.Size = New System.Drawing.Size(152, 31)
        Me.Sort_Distance.TabIndex = 891
        Me.Sort_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sort_Profit
        '
        Me.Sort_Profit.AutoEllipsis = True
        Me.Sort_Profit.BackColor = System.Drawing.Color.Black
        Me.Sort_Profit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sort_Profit.ForeColor = System.Drawing.Color.White
        Me.Sort_Profit.Location = New System.Drawing.Point(1665, 31)
        Me.Sort_Profit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_Profit.Name = "Sort_Profit"
        Me.Sort_Profit.Size = New System.Drawing.Size(158, 31)
        Me.Sort_Profit.TabIndex = 890
        Me.Sort_Profit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sort_Good
        '
        Me.Sort_Good.AutoEllipsis = True
        Me.Sort_Good.BackColor = System.Drawing.Color.Black
        Me.Sort_Good.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sort_Good.ForeColor = System.Drawing.Color.White
        Me.Sort_Good.Location = New System.Drawing.Point(1034, 31)
        Me.Sort_Good.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_Good.Name = "Sort_Good"
        Me.Sort_Good.Size = New System.Drawing.Size(375, 31)
        Me.Sort_Good.TabIndex = 889
        Me.Sort_Good.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sort_Star
        '
        Me.Sort_Star.AutoEllipsis = True
        Me.Sort_Star.BackColor = System.Drawing.Color.Black
        Me.Sort_Star.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sort_Star.ForeColor = System.Drawing.Color.White
        Me.Sort_Star.Location = New System.Drawing.Point(506, 31)
        Me.Sort_Star.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_Star.Name = "Sort_Star"
        Me.Sort_Star.Size = New System.Drawing.Size(370, 31)
        Me.Sort_Star.TabIndex = 888
        Me.Sort_Star.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sort_Station
        '
        Me.Sort_Station.AutoEllipsis = True
        Me.Sort_Station.BackColor = System.Drawing.Color.Black
        Me.Sort_Station.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sort_Station.ForeColor = System.Drawing.Color.White
        Me.Sort_Station.Location = New System.Drawing.Point(128, 31)
        Me.Sort_Station.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Sort_Station.Name = "Sort_Station"
        Me.Sort_Station.Size = New System.Drawing.Size(370, 31)
        Me.Sort_Station.TabIndex = 886
        Me.Sort_Station.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row_Highlight
        '
        Me.Row_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Row_Highlight.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Row_Highlight.ForeColor = System.Drawing.Color.Black
        Me.Row_Highlight.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Row_Highlight.Location = New System.Drawing.Point(8, 77)
        Me.Row_Highlight.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Row_Highlight.Name = "Row_Highlight"
        Me.Row_Highlight.Size = New System.Drawing.Size(2162, 111)
        Me.Row_Highlight.TabIndex = 1219
        Me.Row_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Found
        '
        Me.TXT_Found.BackColor = System.Drawing.Color.Black
        Me.TXT_Found.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Found.ForeColor = System.Drawing.Color.White
        Me.TXT_Found.Location = New System.Drawing.Point(1232, 180)
        Me.TXT_Found.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Found.Name = "TXT_Found"
        Me.TXT_Found.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_Found.Size = New System.Drawing.Size(1002, 45)
        Me.TXT_Found.TabIndex = 1140
        Me.TXT_Found.Text = "SEARCH RESULTS"
        Me.TXT_Found.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_Filter
        '
        Me.BTN_Filter.BackColor = System.Drawing.Color.Black
        Me.BTN_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Filter.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Filter.ForeColor = System.Drawing.Color.White
        Me.BTN_Filter.Location = New System.Drawing.Point(1858, 55)
        Me.BTN_Filter.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Filter.Name = "BTN_Filter"
        Me.BTN_Filter.Size = New System.Drawing.Size(374, 30)
        Me.BTN_Filter.TabIndex = 1141
        Me.BTN_Filter.Text = "OPEN FILTER SETTING"
        Me.BTN_Filter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(212, 95)
        Me.Label17.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(2025, 5)
        Me.Label17.TabIndex = 1463
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Filter
        '
        Me.FRM_Filter.BackColor = System.Drawing.Color.Black
        Me.FRM_Filter.Controls.Add(Me.Info_Commodity)
        Me.FRM_Filter.Controls.Add(Me.Info_Pad)
        Me.FRM_Filter.Controls.Add(Me.Info_AllegianceFilter)
        Me.FRM_Filter.Controls.Add(Me.Info_MarketFilter)
        Me.FRM_Filter.Controls.Add(Me.LV_IncludedCommodities)
        Me.FRM_Filter.Controls.Add(Me.LV_ExcludedCommodities)
        Me.FRM_Filter.Controls.Add(Me.TF_Salvage)
        Me.FRM_Filter.Controls.Add(Me.TXT_Salvage)
        Me.FRM_Filter.Controls.Add(Me.Info_DataAge)
        Me.FRM_Filter.Controls.Add(Me.Info_Stock)
        Me.FRM_Filter.Controls.Add(Me.Info_ProfitRoute)
        Me.FRM_Filter.Controls.Add(Me.Info_ProfitUnit)
        Me.FRM_Filter.Controls.Add(Me.Info_StarDistance)
        Me.FRM_Filter.Controls.Add(Me.Info_MarketDistance)
        Me.FRM_Filter.Controls.Add(Me.Info_SearchRange)
        Me.FRM_Filter.Controls.Add(Me.Label9)
        Me.FRM_Filter.Controls.Add(Me.TXT_Filter_Commodities)
        Me.FRM_Filter.Controls.Add(Me.TF_MiningResources)
        Me.FRM_Filter.Controls.Add(Me.TXT_MiningResources)
        Me.FRM_Filter.Controls.Add(Me.TF_Contraband)
        Me.FRM_Filter.Controls.Add(Me.TXT_Contraband)
        Me.FRM_Filter.Controls.Add(Me.BTN_AutoExclude)
        Me.FRM_Filter.Controls.Add(Me.BTN_ExcludeNone)
        Me.FRM_Filter.Controls.Add(Me.BTN_ExcludeAll)
        Me.FRM_Filter.Controls.Add(Me.BTN_IncludeNone)
        Me.FRM_Filter.Controls.Add(Me.BTN_IncludeAll)
        Me.FRM_Filter.Controls.Add(Me.Label14)
        Me.FRM_Filter.Controls.Add(Me.TXT_Excluded)
        Me.FRM_Filter.Controls.Add(Me.Label11)
        Me.FRM_Filter.Controls.Add(Me.TXT_Selected)
        Me.FRM_Filter.Controls.Add(Me.TB_Data)
        Me.FRM_Filter.Controls.Add(Me.Label1)
        Me.FRM_Filter.Controls.Add(Me.Value_Age)
        Me.FRM_Filter.Controls.Add(Me.TXT_Age)
        Me.FRM_Filter.Controls.Add(Me.Label7)
        Me.FRM_Filter.Controls.Add(Me.Label5)
        Me.FRM_Filter.Controls.Add(Me.TXT_Type)
        Me.FRM_Filter.Controls.Add(Me.Label6)
        Me.FRM_Filter.Controls.Add(Me.TXT_Filter_Pad)
        Me.FRM_Filter.Controls.Add(Me.Label8)
        Me.FRM_Filter.Controls.Add(Me.TXT_Filter_All)
        Me.FRM_Filter.Controls.Add(Me.Label10)
        Me.FRM_Filter.Controls.Add(Me.TXT_S2Star)
        Me.FRM_Filter.Controls.Add(Me.Label15)
        Me.FRM_Filter.Controls.Add(Me.Label110)
        Me.FRM_Filter.Controls.Add(Me.Label111)
        Me.FRM_Filter.Controls.Add(Me.Label114)
        Me.FRM_Filter.Controls.Add(Me.Label115)
        Me.FRM_Filter.Controls.Add(Me.Value_Stock)
        Me.FRM_Filter.Controls.Add(Me.TXT_Stock)
        Me.FRM_Filter.Controls.Add(Me.Label119)
        Me.FRM_Filter.Controls.Add(Me.Value_Route)
        Me.FRM_Filter.Controls.Add(Me.TXT_Route)
        Me.FRM_Filter.Controls.Add(Me.Label123)
        Me.FRM_Filter.Controls.Add(Me.Value_Unit)
        Me.FRM_Filter.Controls.Add(Me.TXT_Profit)
        Me.FRM_Filter.Controls.Add(Me.Label127)
        Me.FRM_Filter.Controls.Add(Me.Value_Distance)
        Me.FRM_Filter.Controls.Add(Me.TXT_S2S)
        Me.FRM_Filter.Controls.Add(Me.Label131)
        Me.FRM_Filter.Controls.Add(Me.Value_Range)
        Me.FRM_Filter.Controls.Add(Me.TXT_Range)
        Me.FRM_Filter.Controls.Add(Me.Label135)
        Me.FRM_Filter.Controls.Add(Me.Label136)
        Me.FRM_Filter.Controls.Add(Me.TF_Space)
        Me.FRM_Filter.Controls.Add(Me.TXT_Space)
        Me.FRM_Filter.Controls.Add(Me.TF_Planetary)
        Me.FRM_Filter.Controls.Add(Me.TXT_Planetary)
        Me.FRM_Filter.Controls.Add(Me.TF_Pad_large)
        Me.FRM_Filter.Controls.Add(Me.TXT_Large)
        Me.FRM_Filter.Controls.Add(Me.TF_Pad_medium)
        Me.FRM_Filter.Controls.Add(Me.TXT_Medium)
        Me.FRM_Filter.Controls.Add(Me.TF_Pad_small)
        Me.FRM_Filter.Controls.Add(Me.TXT_Small)
        Me.FRM_Filter.Controls.Add(Me.TF_Juris_Ind)
        Me.FRM_Filter.Controls.Add(Me.TXT_Independent)
        Me.FRM_Filter.Controls.Add(Me.TF_Juris_Fed)
        Me.FRM_Filter.Controls.Add(Me.TXT_Federation)
        Me.FRM_Filter.Controls.Add(Me.TF_Juris_Emp)
        Me.FRM_Filter.Controls.Add(Me.TXT_Empire)
        Me.FRM_Filter.Controls.Add(Me.TF_Juris_All)
        Me.FRM_Filter.Controls.Add(Me.TXT_Alliance)
        Me.FRM_Filter.Controls.Add(Me.TF_Juris_Ana)
        Me.FRM_Filter.Controls.Add(Me.TXT_Anarchy)
        Me.FRM_Filter.Controls.Add(Me.TopLine)
        Me.FRM_Filter.Controls.Add(Me.TXT_Filter)
        Me.FRM_Filter.Controls.Add(Me.Value_StarDistance)
        Me.FRM_Filter.Controls.Add(Me.BTN_MoveToExcluded)
        Me.FRM_Filter.Controls.Add(Me.BTN_MoveToSelected)
        Me.FRM_Filter.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Filter.ForeColor = System.Drawing.Color.White
        Me.FRM_Filter.Location = New System.Drawing.Point(20, 229)
        Me.FRM_Filter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Filter.Name = "FRM_Filter"
        Me.FRM_Filter.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Filter.Size = New System.Drawing.Size(2214, 980)
        Me.FRM_Filter.TabIndex = 1465
        Me.FRM_Filter.TabStop = False
        Me.FRM_Filter.Visible = False
        '
        'Info_Commodity
        '
        Me.Info_Commodity.BackColor = System.Drawing.Color.Black
        Me.Info_Commodity.Image = My.Resources.Resources.info2
        Me.Info_Commodity.Location = New System.Drawing.Point(913, 674)
        Me.Info_Commodity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_Commodity.Name = "Info_Commodity"
        Me.Info_Commodity.Size = New System.Drawing.Size(27, 28)
        Me.Info_Commodity.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_Commodity.TabIndex = 2319
        Me.Info_Commodity.TabStop = False
        '
        'Info_Pad
        '
        Me.Info_Pad.BackColor = System.Drawing.Color.Black
        Me.Info_Pad.Image = My.Resources.Resources.info2
        Me.Info_Pad.Location = New System.Drawing.Point(913, 492)
        Me.Info_Pad.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_Pad.Name = "Info_Pad"
        Me.Info_Pad.Size = New System.Drawing.Size(27, 28)
        Me.Info_Pad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_Pad.TabIndex = 2318
        Me.Info_Pad.TabStop = False
        '
        'Info_AllegianceFilter
        '
        Me.Info_AllegianceFilter.BackColor = System.Drawing.Color.Black
        Me.Info_AllegianceFilter.Image = My.Resources.Resources.info2
        Me.Info_AllegianceFilter.Location = New System.Drawing.Point(913, 249)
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
        Me.Info_MarketFilter.Location = New System.Drawing.Point(913, 101)
        Me.Info_MarketFilter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Info_MarketFilter.Name = "Info_MarketFilter"
        Me.Info_MarketFilter.Size = New System.Drawing.Size(27, 28)
        Me.Info_MarketFilter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_MarketFilter.TabIndex = 2316
        Me.Info_MarketFilter.TabStop = False
        '
        'LV_IncludedCommodities
        '
        Me.LV_IncludedCommodities.BackColor = System.Drawing.Color.Black
        Me.LV_IncludedCommodities.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LV_IncludedCommodities.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV_IncludedCommodities.ForeColor = System.Drawing.Color.White
        Me.LV_IncludedCommodities.FullRowSelect = True
        Me.LV_IncludedCommodities.LabelWrap = False
        Me.LV_IncludedCommodities.Location = New System.Drawing.Point(1006, 148)
        Me.LV_IncludedCommodities.Name = "LV_IncludedCommodities"
        Me.LV_IncludedCommodities.ShowGroups = False
        Me.LV_IncludedCommodities.Size = New System.Drawing.Size(456, 800)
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
        Me.LV_ExcludedCommodities.LabelWrap = False
        Me.LV_ExcludedCommodities.Location = New System.Drawing.Point(1731, 148)
        Me.LV_ExcludedCommodities.Name = "LV_ExcludedCommodities"
        Me.LV_ExcludedCommodities.ShowGroups = False
    End Sub
End Class
