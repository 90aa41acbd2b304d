Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Me.ClassCount4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassCount4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassCount4.ForeColor = System.Drawing.Color.White
        Me.ClassCount4.Location = New System.Drawing.Point(712, 497)
        Me.ClassCount4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassCount4.Name = "ClassCount4"
        Me.ClassCount4.Size = New System.Drawing.Size(80, 20)
        Me.ClassCount4.TabIndex = 2353
        Me.ClassCount4.Text = "0.000"
        Me.ClassCount4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassName4
        '
        Me.ClassName4.AutoEllipsis = True
        Me.ClassName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassName4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassName4.ForeColor = System.Drawing.Color.White
        Me.ClassName4.Location = New System.Drawing.Point(478, 497)
        Me.ClassName4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassName4.Name = "ClassName4"
        Me.ClassName4.Size = New System.Drawing.Size(232, 20)
        Me.ClassName4.TabIndex = 2352
        Me.ClassName4.Text = "STAR/PLANET CLASS"
        Me.ClassName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassBack4
        '
        Me.ClassBack4.AutoEllipsis = True
        Me.ClassBack4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassBack4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassBack4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClassBack4.Location = New System.Drawing.Point(478, 497)
        Me.ClassBack4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassBack4.Name = "ClassBack4"
        Me.ClassBack4.Size = New System.Drawing.Size(314, 54)
        Me.ClassBack4.TabIndex = 2351
        Me.ClassBack4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassLGravity3
        '
        Me.ClassLGravity3.AutoEllipsis = True
        Me.ClassLGravity3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLGravity3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLGravity3.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLGravity3.Location = New System.Drawing.Point(732, 474)
        Me.ClassLGravity3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLGravity3.Name = "ClassLGravity3"
        Me.ClassLGravity3.Size = New System.Drawing.Size(60, 17)
        Me.ClassLGravity3.TabIndex = 2350
        Me.ClassLGravity3.Text = "0.000 g"
        Me.ClassLGravity3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassHGravity3
        '
        Me.ClassHGravity3.AutoEllipsis = True
        Me.ClassHGravity3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHGravity3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHGravity3.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHGravity3.Location = New System.Drawing.Point(732, 457)
        Me.ClassHGravity3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHGravity3.Name = "ClassHGravity3"
        Me.ClassHGravity3.Size = New System.Drawing.Size(60, 17)
        Me.ClassHGravity3.TabIndex = 2349
        Me.ClassHGravity3.Text = "0.000 g"
        Me.ClassHGravity3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassLTemp3
        '
        Me.ClassLTemp3.AutoEllipsis = True
        Me.ClassLTemp3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLTemp3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLTemp3.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLTemp3.Location = New System.Drawing.Point(478, 474)
        Me.ClassLTemp3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLTemp3.Name = "ClassLTemp3"
        Me.ClassLTemp3.Size = New System.Drawing.Size(60, 17)
        Me.ClassLTemp3.TabIndex = 2348
        Me.ClassLTemp3.Text = "0.000 K"
        Me.ClassLTemp3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassHTemp3
        '
        Me.ClassHTemp3.AutoEllipsis = True
        Me.ClassHTemp3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHTemp3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHTemp3.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHTemp3.Location = New System.Drawing.Point(478, 457)
        Me.ClassHTemp3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHTemp3.Name = "ClassHTemp3"
        Me.ClassHTemp3.Size = New System.Drawing.Size(60, 17)
        Me.ClassHTemp3.TabIndex = 2347
        Me.ClassHTemp3.Text = "0.000 K"
        Me.ClassHTemp3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassLRadius3
        '
        Me.ClassLRadius3.AutoEllipsis = True
        Me.ClassLRadius3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLRadius3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLRadius3.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLRadius3.Location = New System.Drawing.Point(585, 474)
        Me.ClassLRadius3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLRadius3.Name = "ClassLRadius3"
        Me.ClassLRadius3.Size = New System.Drawing.Size(100, 17)
        Me.ClassLRadius3.TabIndex = 2346
        Me.ClassLRadius3.Text = "000.000 KM"
        Me.ClassLRadius3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClassHRadius3
        '
        Me.ClassHRadius3.AutoEllipsis = True
        Me.ClassHRadius3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHRadius3.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHRadius3.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHRadius3.Location = New System.Drawing.Point(585, 457)
        Me.ClassHRadius3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHRadius3.Name = "ClassHRadius3"
        Me.ClassHRadius3.Size = New System.Drawing.Size(100, 17)
        Me.ClassHRadius3.TabIndex = 2345
        Me.ClassHRadius3.Text = "000.000 KM"
        Me.ClassHRadius3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClassCount3
        '
        Me.ClassCount3.AutoEllipsis = True
        Me.ClassCount3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassCount3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassCount3.ForeColor = System.Drawing.Color.White
        Me.ClassCount3.Location = New System.Drawing.Point(712, 437)
        Me.ClassCount3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassCount3.Name = "ClassCount3"
        Me.ClassCount3.Size = New System.Drawing.Size(80, 20)
        Me.ClassCount3.TabIndex = 2344
        Me.ClassCount3.Text = "0.000"
        Me.ClassCount3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassName3
        '
        Me.ClassName3.AutoEllipsis = True
        Me.ClassName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassName3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassName3.ForeColor = System.Drawing.Color.White
        Me.ClassName3.Location = New System.Drawing.Point(478, 437)
        Me.ClassName3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassName3.Name = "ClassName3"
        Me.ClassName3.Size = New System.Drawing.Size(232, 20)
        Me.ClassName3.TabIndex = 2343
        Me.ClassName3.Text = "STAR/PLANET CLASS"
        Me.ClassName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassBack3
        '
        Me.ClassBack3.AutoEllipsis = True
        Me.ClassBack3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassBack3.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassBack3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClassBack3.Location = New System.Drawing.Point(478, 437)
        Me.ClassBack3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassBack3.Name = "ClassBack3"
        Me.ClassBack3.Size = New System.Drawing.Size(314, 54)
        Me.ClassBack3.TabIndex = 2342
        Me.ClassBack3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassLGravity2
        '
        Me.ClassLGravity2.AutoEllipsis = True
        Me.ClassLGravity2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLGravity2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLGravity2.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLGravity2.Location = New System.Drawing.Point(732, 414)
        Me.ClassLGravity2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLGravity2.Name = "ClassLGravity2"
        Me.ClassLGravity2.Size = New System.Drawing.Size(60, 17)
        Me.ClassLGravity2.TabIndex = 2341
        Me.ClassLGravity2.Text = "0.000 g"
        Me.ClassLGravity2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassHGravity2
        '
        Me.ClassHGravity2.AutoEllipsis = True
        Me.ClassHGravity2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHGravity2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHGravity2.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHGravity2.Location = New System.Drawing.Point(732, 397)
        Me.ClassHGravity2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHGravity2.Name = "ClassHGravity2"
        Me.ClassHGravity2.Size = New System.Drawing.Size(60, 17)
        Me.ClassHGravity2.TabIndex = 2340
        Me.ClassHGravity2.Text = "0.000 g"
        Me.ClassHGravity2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassLTemp2
        '
        Me.ClassLTemp2.AutoEllipsis = True
        Me.ClassLTemp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLTemp2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLTemp2.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLTemp2.Location = New System.Drawing.Point(478, 414)
        Me.ClassLTemp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLTemp2.Name = "ClassLTemp2"
        Me.ClassLTemp2.Size = New System.Drawing.Size(60, 17)
        Me.ClassLTemp2.TabIndex = 2339
        Me.ClassLTemp2.Text = "0.000 K"
        Me.ClassLTemp2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassHTemp2
        '
        Me.ClassHTemp2.AutoEllipsis = True
        Me.ClassHTemp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHTemp2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHTemp2.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHTemp2.Location = New System.Drawing.Point(478, 397)
        Me.ClassHTemp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHTemp2.Name = "ClassHTemp2"
        Me.ClassHTemp2.Size = New System.Drawing.Size(60, 17)
        Me.ClassHTemp2.TabIndex = 2338
        Me.ClassHTemp2.Text = "0.000 K"
        Me.ClassHTemp2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassLRadius2
        '
        Me.ClassLRadius2.AutoEllipsis = True
        Me.ClassLRadius2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLRadius2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLRadius2.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLRadius2.Location = New System.Drawing.Point(585, 414)
        Me.ClassLRadius2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLRadius2.Name = "ClassLRadius2"
        Me.ClassLRadius2.Size = New System.Drawing.Size(100, 17)
        Me.ClassLRadius2.TabIndex = 2337
        Me.ClassLRadius2.Text = "000.000 KM"
        Me.ClassLRadius2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClassHRadius2
        '
        Me.ClassHRadius2.AutoEllipsis = True
        Me.ClassHRadius2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHRadius2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHRadius2.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHRadius2.Location = New System.Drawing.Point(585, 397)
        Me.ClassHRadius2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHRadius2.Name = "ClassHRadius2"
        Me.ClassHRadius2.Size = New System.Drawing.Size(100, 17)
        Me.ClassHRadius2.TabIndex = 2336
        Me.ClassHRadius2.Text = "000.000 KM"
        Me.ClassHRadius2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClassCount2
        '
        Me.ClassCount2.AutoEllipsis = True
        Me.ClassCount2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassCount2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassCount2.ForeColor = System.Drawing.Color.White
        Me.ClassCount2.Location = New System.Drawing.Point(712, 377)
        Me.ClassCount2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassCount2.Name = "ClassCount2"
        Me.ClassCount2.Size = New System.Drawing.Size(80, 20)
        Me.ClassCount2.TabIndex = 2335
        Me.ClassCount2.Text = "0.000"
        Me.ClassCount2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassName2
        '
        Me.ClassName2.AutoEllipsis = True
        Me.ClassName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassName2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassName2.ForeColor = System.Drawing.Color.White
        Me.ClassName2.Location = New System.Drawing.Point(478, 377)
        Me.ClassName2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassName2.Name = "ClassName2"
        Me.ClassName2.Size = New System.Drawing.Size(232, 20)
        Me.ClassName2.TabIndex = 2334
        Me.ClassName2.Text = "STAR/PLANET CLASS"
        Me.ClassName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassBack2
        '
        Me.ClassBack2.AutoEllipsis = True
        Me.ClassBack2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassBack2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassBack2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClassBack2.Location = New System.Drawing.Point(478, 377)
        Me.ClassBack2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassBack2.Name = "ClassBack2"
        Me.ClassBack2.Size = New System.Drawing.Size(314, 54)
        Me.ClassBack2.TabIndex = 2333
        Me.ClassBack2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassLGravity1
        '
        Me.ClassLGravity1.AutoEllipsis = True
        Me.ClassLGravity1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLGravity1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLGravity1.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLGravity1.Location = New System.Drawing.Point(732, 354)
        Me.ClassLGravity1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLGravity1.Name = "ClassLGravity1"
        Me.ClassLGravity1.Size = New System.Drawing.Size(60, 17)
        Me.ClassLGravity1.TabIndex = 2332
        Me.ClassLGravity1.Text = "0.000 g"
        Me.ClassLGravity1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassHGravity1
        '
        Me.ClassHGravity1.AutoEllipsis = True
        Me.ClassHGravity1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHGravity1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHGravity1.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHGravity1.Location = New System.Drawing.Point(732, 337)
        Me.ClassHGravity1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHGravity1.Name = "ClassHGravity1"
        Me.ClassHGravity1.Size = New System.Drawing.Size(60, 17)
        Me.ClassHGravity1.TabIndex = 2331
        Me.ClassHGravity1.Text = "0.000 g"
        Me.ClassHGravity1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassLTemp1
        '
        Me.ClassLTemp1.AutoEllipsis = True
        Me.ClassLTemp1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLTemp1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLTemp1.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLTemp1.Location = New System.Drawing.Point(478, 354)
        Me.ClassLTemp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLTemp1.Name = "ClassLTemp1"
        Me.ClassLTemp1.Size = New System.Drawing.Size(60, 17)
        Me.ClassLTemp1.TabIndex = 2330
        Me.ClassLTemp1.Text = "0.000 K"
        Me.ClassLTemp1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassHTemp1
        '
        Me.ClassHTemp1.AutoEllipsis = True
        Me.ClassHTemp1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHTemp1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHTemp1.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHTemp1.Location = New System.Drawing.Point(478, 337)
        Me.ClassHTemp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHTemp1.Name = "ClassHTemp1"
        Me.ClassHTemp1.Size = New System.Drawing.Size(60, 17)
        Me.ClassHTemp1.TabIndex = 2329
        Me.ClassHTemp1.Text = "0.000 K"
        Me.ClassHTemp1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClassLRadius1
        '
        Me.ClassLRadius1.AutoEllipsis = True
        Me.ClassLRadius1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassLRadius1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassLRadius1.ForeColor = System.Drawing.Color.Tomato
        Me.ClassLRadius1.Location = New System.Drawing.Point(585, 354)
        Me.ClassLRadius1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassLRadius1.Name = "ClassLRadius1"
        Me.ClassLRadius1.Size = New System.Drawing.Size(100, 17)
        Me.ClassLRadius1.TabIndex = 2328
        Me.ClassLRadius1.Text = "000.000 KM"
        Me.ClassLRadius1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClassHRadius1
        '
        Me.ClassHRadius1.AutoEllipsis = True
        Me.ClassHRadius1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassHRadius1.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassHRadius1.ForeColor = System.Drawing.Color.PaleGreen
        Me.ClassHRadius1.Location = New System.Drawing.Point(585, 337)
        Me.ClassHRadius1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassHRadius1.Name = "ClassHRadius1"
        Me.ClassHRadius1.Size = New System.Drawing.Size(100, 17)
        Me.ClassHRadius1.TabIndex = 2327
        Me.ClassHRadius1.Text = "000.000 KM"
        Me.ClassHRadius1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClassCount1
        '
        Me.ClassCount1.AutoEllipsis = True
        Me.ClassCount1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassCount1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassCount1.ForeColor = System.Drawing.Color.White
        Me.ClassCount1.Location = New System.Drawing.Point(712, 317)
        Me.ClassCount1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassCount1.Name = "ClassCount1"
        Me.ClassCount1.Size = New System.Drawing.Size(80, 20)
        Me.ClassCount1.TabIndex = 2326
        Me.ClassCount1.Text = "0.000"
        Me.ClassCount1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClassName1
        '
        Me.ClassName1.AutoEllipsis = True
        Me.ClassName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClassName1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassName1.ForeColor = System.Drawing.Color.White
        Me.ClassName1.Location = New System.Drawing.Point(478, 317)
        Me.ClassName1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ClassName1.Name = "ClassName1"
        Me.ClassName1.Size = New System.Drawing.Size(232, 20)
        Me.ClassName1.TabIndex = 2325
        Me.ClassName1.Text = "STAR/PLANET CLASS"
        Me.ClassName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label151
        '
        Me.Label151.AutoEllipsis = True
        Me.Label151.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label151.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.Location = New System.Drawing.Point(833, 330)
        Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(394, 2)
        Me.Label151.TabIndex = 2324
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_HLPlanetStats
        '
        Me.TXT_HLPlanetStats.AutoEllipsis = True
        Me.TXT_HLPlanetStats.BackColor = System.Drawing.Color.Black
        Me.TXT_HLPlanetStats.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_HLPlanetStats.ForeColor = System.Drawing.Color.White
        Me.TXT_HLPlanetStats.Location = New System.Drawing.Point(833, 298)
        Me.TXT_HLPlanetStats.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLPlanetStats.Name = "TXT_HLPlanetStats"
        Me.TXT_HLPlanetStats.Size = New System.Drawing.Size(394, 34)
        Me.TXT_HLPlanetStats.TabIndex = 2323
        Me.TXT_HLPlanetStats.Text = "HIGH / LOW PLANET CHARACTERISTICS"
        Me.TXT_HLPlanetStats.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label144
        '
        Me.Label144.AutoEllipsis = True
        Me.Label144.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label144.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.Black
        Me.Label144.Location = New System.Drawing.Point(835, 610)
        Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(394, 1)
        Me.Label144.TabIndex = 2322
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLPlanetValue
        '
        Me.Value_HLPlanetValue.AutoEllipsis = True
        Me.Value_HLPlanetValue.BackColor = System.Drawing.Color.Black
        Me.Value_HLPlanetValue.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLPlanetValue.ForeColor = System.Drawing.Color.White
        Me.Value_HLPlanetValue.Location = New System.Drawing.Point(1032, 590)
        Me.Value_HLPlanetValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLPlanetValue.Name = "Value_HLPlanetValue"
        Me.Value_HLPlanetValue.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLPlanetValue.TabIndex = 2321
        Me.Value_HLPlanetValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLPlanetValue
        '
        Me.TXT_HLPlanetValue.AutoEllipsis = True
        Me.TXT_HLPlanetValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLPlanetValue.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLPlanetValue.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLPlanetValue.Location = New System.Drawing.Point(835, 590)
        Me.TXT_HLPlanetValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLPlanetValue.Name = "TXT_HLPlanetValue"
        Me.TXT_HLPlanetValue.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLPlanetValue.TabIndex = 2320
        Me.TXT_HLPlanetValue.Text = "PLANET VALUE"
        Me.TXT_HLPlanetValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label130
        '
        Me.Label130.AutoEllipsis = True
        Me.Label130.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label130.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Black
        Me.Label130.Location = New System.Drawing.Point(835, 285)
        Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(394, 1)
        Me.Label130.TabIndex = 2319
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLStarValue
        '
        Me.Value_HLStarValue.AutoEllipsis = True
        Me.Value_HLStarValue.BackColor = System.Drawing.Color.Black
        Me.Value_HLStarValue.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLStarValue.ForeColor = System.Drawing.Color.White
        Me.Value_HLStarValue.Location = New System.Drawing.Point(1032, 265)
        Me.Value_HLStarValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLStarValue.Name = "Value_HLStarValue"
        Me.Value_HLStarValue.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLStarValue.TabIndex = 2318
        Me.Value_HLStarValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLStarValue
        '
        Me.TXT_HLStarValue.AutoEllipsis = True
        Me.TXT_HLStarValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLStarValue.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLStarValue.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLStarValue.Location = New System.Drawing.Point(835, 265)
        Me.TXT_HLStarValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLStarValue.Name = "TXT_HLStarValue"
        Me.TXT_HLStarValue.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLStarValue.TabIndex = 2317
        Me.TXT_HLStarValue.Text = "STAR VALUE"
        Me.TXT_HLStarValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.AutoEllipsis = True
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(835, 470)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(394, 1)
        Me.Label39.TabIndex = 2316
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLPlanetTemp
        '
        Me.Value_HLPlanetTemp.AutoEllipsis = True
        Me.Value_HLPlanetTemp.BackColor = System.Drawing.Color.Black
        Me.Value_HLPlanetTemp.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLPlanetTemp.ForeColor = System.Drawing.Color.White
        Me.Value_HLPlanetTemp.Location = New System.Drawing.Point(1032, 450)
        Me.Value_HLPlanetTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLPlanetTemp.Name = "Value_HLPlanetTemp"
        Me.Value_HLPlanetTemp.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLPlanetTemp.TabIndex = 2315
        Me.Value_HLPlanetTemp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLPlanetTemp
        '
        Me.TXT_HLPlanetTemp.AutoEllipsis = True
        Me.TXT_HLPlanetTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLPlanetTemp.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLPlanetTemp.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLPlanetTemp.Location = New System.Drawing.Point(835, 450)
        Me.TXT_HLPlanetTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLPlanetTemp.Name = "TXT_HLPlanetTemp"
        Me.TXT_HLPlanetTemp.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLPlanetTemp.TabIndex = 2314
        Me.TXT_HLPlanetTemp.Text = "PLANET TEMPERATURE"
        Me.TXT_HLPlanetTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(835, 400)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(394, 1)
        Me.Label1.TabIndex = 2313
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLPlanetMass
        '
        Me.Value_HLPlanetMass.AutoEllipsis = True
        Me.Value_HLPlanetMass.BackColor = System.Drawing.Color.Black
        Me.Value_HLPlanetMass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLPlanetMass.ForeColor = System.Drawing.Color.White
        Me.Value_HLPlanetMass.Location = New System.Drawing.Point(1032, 380)
        Me.Value_HLPlanetMass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLPlanetMass.Name = "Value_HLPlanetMass"
        Me.Value_HLPlanetMass.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLPlanetMass.TabIndex = 2312
        Me.Value_HLPlanetMass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLPlanetMass
        '
        Me.TXT_HLPlanetMass.AutoEllipsis = True
        Me.TXT_HLPlanetMass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLPlanetMass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLPlanetMass.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLPlanetMass.Location = New System.Drawing.Point(835, 380)
        Me.TXT_HLPlanetMass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLPlanetMass.Name = "TXT_HLPlanetMass"
        Me.TXT_HLPlanetMass.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLPlanetMass.TabIndex = 2311
        Me.TXT_HLPlanetMass.Text = "PLANET MASS"
        Me.TXT_HLPlanetMass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.AutoEllipsis = True
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(6, 448)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(394, 1)
        Me.Label42.TabIndex = 2310
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.AutoEllipsis = True
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label64.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(5, 413)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(394, 1)
        Me.Label64.TabIndex = 2307
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ShipType
        '
        Me.Value_ShipType.AutoEllipsis = True
        Me.Value_ShipType.BackColor = System.Drawing.Color.Black
        Me.Value_ShipType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipType.ForeColor = System.Drawing.Color.White
        Me.Value_ShipType.Location = New System.Drawing.Point(202, 358)
        Me.Value_ShipType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ShipType.Name = "Value_ShipType"
        Me.Value_ShipType.Size = New System.Drawing.Size(197, 20)
        Me.Value_ShipType.TabIndex = 2306
        Me.Value_ShipType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipType
        '
        Me.TXT_ShipType.AutoEllipsis = True
        Me.TXT_ShipType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipType.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipType.Location = New System.Drawing.Point(5, 358)
        Me.TXT_ShipType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ShipType.Name = "TXT_ShipType"
        Me.TXT_ShipType.Size = New System.Drawing.Size(197, 20)
        Me.TXT_ShipType.TabIndex = 2305
        Me.TXT_ShipType.Text = "SHIP TYPE"
        Me.TXT_ShipType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.AutoEllipsis = True
        Me.Label80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label80.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.Location = New System.Drawing.Point(5, 308)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(394, 2)
        Me.Label80.TabIndex = 2302
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.AutoEllipsis = True
        Me.Label84.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label84.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(5, 343)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(394, 1)
        Me.Label84.TabIndex = 2304
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_ShipStats
        '
        Me.TXT_ShipStats.AutoEllipsis = True
        Me.TXT_ShipStats.BackColor = System.Drawing.Color.Black
        Me.TXT_ShipStats.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_ShipStats.ForeColor = System.Drawing.Color.White
        Me.TXT_ShipStats.Location = New System.Drawing.Point(5, 276)
        Me.TXT_ShipStats.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ShipStats.Name = "TXT_ShipStats"
        Me.TXT_ShipStats.Size = New System.Drawing.Size(394, 34)
        Me.TXT_ShipStats.TabIndex = 2301
        Me.TXT_ShipStats.Text = "SHIP STATISTICS"
        Me.TXT_ShipStats.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.AutoEllipsis = True
        Me.Label93.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label93.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(4, 378)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(394, 1)
        Me.Label93.TabIndex = 2303
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ShipAvgJump
        '
        Me.Value_ShipAvgJump.AutoEllipsis = True
        Me.Value_ShipAvgJump.BackColor = System.Drawing.Color.Black
        Me.Value_ShipAvgJump.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipAvgJump.ForeColor = System.Drawing.Color.White
        Me.Value_ShipAvgJump.Location = New System.Drawing.Point(202, 428)
        Me.Value_ShipAvgJump.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ShipAvgJump.Name = "Value_ShipAvgJump"
        Me.Value_ShipAvgJump.Size = New System.Drawing.Size(197, 20)
        Me.Value_ShipAvgJump.TabIndex = 2298
        Me.Value_ShipAvgJump.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_ShipMaxJump
        '
        Me.Value_ShipMaxJump.AutoEllipsis = True
        Me.Value_ShipMaxJump.BackColor = System.Drawing.Color.Black
        Me.Value_ShipMaxJump.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipMaxJump.ForeColor = System.Drawing.Color.White
        Me.Value_ShipMaxJump.Location = New System.Drawing.Point(202, 393)
        Me.Value_ShipMaxJump.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ShipMaxJump.Name = "Value_ShipMaxJump"
        Me.Value_ShipMaxJump.Size = New System.Drawing.Size(197, 20)
        Me.Value_ShipMaxJump.TabIndex = 2299
        Me.Value_ShipMaxJump.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipMaxJump
        '
        Me.TXT_ShipMaxJump.AutoEllipsis = True
        Me.TXT_ShipMaxJump.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipMaxJump.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipMaxJump.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipMaxJump.Location = New System.Drawing.Point(4, 393)
        Me.TXT_ShipMaxJump.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ShipMaxJump.Name = "TXT_ShipMaxJump"
        Me.TXT_ShipMaxJump.Size = New System.Drawing.Size(197, 20)
        Me.TXT_ShipMaxJump.TabIndex = 2296
        Me.TXT_ShipMaxJump.Text = "MAXIMUM JUMP RANGE"
        Me.TXT_ShipMaxJump.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ShipName
        '
        Me.Value_ShipName.AutoEllipsis = True
        Me.Value_ShipName.BackColor = System.Drawing.Color.Black
        Me.Value_ShipName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShipName.ForeColor = System.Drawing.Color.White
        Me.Value_ShipName.Location = New System.Drawing.Point(202, 323)
        Me.Value_ShipName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ShipName.Name = "Value_ShipName"
        Me.Value_ShipName.Size = New System.Drawing.Size(197, 20)
        Me.Value_ShipName.TabIndex = 2300
        Me.Value_ShipName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_ShipName
        '
        Me.TXT_ShipName.AutoEllipsis = True
        Me.TXT_ShipName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipName.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipName.Location = New System.Drawing.Point(5, 323)
        Me.TXT_ShipName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ShipName.Name = "TXT_ShipName"
        Me.TXT_ShipName.Size = New System.Drawing.Size(197, 20)
        Me.TXT_ShipName.TabIndex = 2297
        Me.TXT_ShipName.Text = "SHIP NAME"
        Me.TXT_ShipName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_ShipAvgJump
        '
        Me.TXT_ShipAvgJump.AutoEllipsis = True
        Me.TXT_ShipAvgJump.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShipAvgJump.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShipAvgJump.ForeColor = System.Drawing.Color.Black
        Me.TXT_ShipAvgJump.Location = New System.Drawing.Point(5, 428)
        Me.TXT_ShipAvgJump.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ShipAvgJump.Name = "TXT_ShipAvgJump"
        Me.TXT_ShipAvgJump.Size = New System.Drawing.Size(197, 20)
        Me.TXT_ShipAvgJump.TabIndex = 2295
        Me.TXT_ShipAvgJump.Text = "AVERAGE JUMP DISTANCE"
        Me.TXT_ShipAvgJump.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label239
        '
        Me.Label239.AutoEllipsis = True
        Me.Label239.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label239.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label239.ForeColor = System.Drawing.Color.Black
        Me.Label239.Location = New System.Drawing.Point(835, 540)
        Me.Label239.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(394, 1)
        Me.Label239.TabIndex = 2294
        Me.Label239.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLPlanetDistance
        '
        Me.Value_HLPlanetDistance.AutoEllipsis = True
        Me.Value_HLPlanetDistance.BackColor = System.Drawing.Color.Black
        Me.Value_HLPlanetDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLPlanetDistance.ForeColor = System.Drawing.Color.White
        Me.Value_HLPlanetDistance.Location = New System.Drawing.Point(1032, 520)
        Me.Value_HLPlanetDistance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLPlanetDistance.Name = "Value_HLPlanetDistance"
        Me.Value_HLPlanetDistance.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLPlanetDistance.TabIndex = 2293
        Me.Value_HLPlanetDistance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLPlanetDistance
        '
        Me.TXT_HLPlanetDistance.AutoEllipsis = True
        Me.TXT_HLPlanetDistance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLPlanetDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLPlanetDistance.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLPlanetDistance.Location = New System.Drawing.Point(835, 520)
        Me.TXT_HLPlanetDistance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLPlanetDistance.Name = "TXT_HLPlanetDistance"
        Me.TXT_HLPlanetDistance.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLPlanetDistance.TabIndex = 2292
        Me.TXT_HLPlanetDistance.Text = "PLANET DISTANCE"
        Me.TXT_HLPlanetDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label242
        '
        Me.Label242.AutoEllipsis = True
        Me.Label242.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label242.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label242.ForeColor = System.Drawing.Color.Black
        Me.Label242.Location = New System.Drawing.Point(835, 575)
        Me.Label242.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(394, 1)
        Me.Label242.TabIndex = 2291
        Me.Label242.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLPlanetCount
        '
        Me.Value_HLPlanetCount.AutoEllipsis = True
        Me.Value_HLPlanetCount.BackColor = System.Drawing.Color.Black
        Me.Value_HLPlanetCount.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLPlanetCount.ForeColor = System.Drawing.Color.White
        Me.Value_HLPlanetCount.Location = New System.Drawing.Point(1032, 555)
        Me.Value_HLPlanetCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLPlanetCount.Name = "Value_HLPlanetCount"
        Me.Value_HLPlanetCount.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLPlanetCount.TabIndex = 2290
        Me.Value_HLPlanetCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLPlanetCount
        '
        Me.TXT_HLPlanetCount.AutoEllipsis = True
        Me.TXT_HLPlanetCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLPlanetCount.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLPlanetCount.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLPlanetCount.Location = New System.Drawing.Point(835, 555)
        Me.TXT_HLPlanetCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLPlanetCount.Name = "TXT_HLPlanetCount"
        Me.TXT_HLPlanetCount.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLPlanetCount.TabIndex = 2289
        Me.TXT_HLPlanetCount.Text = "PLANET COUNT"
        Me.TXT_HLPlanetCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label245
        '
        Me.Label245.AutoEllipsis = True
        Me.Label245.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label245.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label245.ForeColor = System.Drawing.Color.Black
        Me.Label245.Location = New System.Drawing.Point(835, 250)
        Me.Label245.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(394, 1)
        Me.Label245.TabIndex = 2288
        Me.Label245.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLStarCount
        '
        Me.Value_HLStarCount.AutoEllipsis = True
        Me.Value_HLStarCount.BackColor = System.Drawing.Color.Black
        Me.Value_HLStarCount.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLStarCount.ForeColor = System.Drawing.Color.White
        Me.Value_HLStarCount.Location = New System.Drawing.Point(1032, 230)
        Me.Value_HLStarCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLStarCount.Name = "Value_HLStarCount"
        Me.Value_HLStarCount.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLStarCount.TabIndex = 2287
        Me.Value_HLStarCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLStarCount
        '
        Me.TXT_HLStarCount.AutoEllipsis = True
        Me.TXT_HLStarCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLStarCount.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLStarCount.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLStarCount.Location = New System.Drawing.Point(835, 230)
        Me.TXT_HLStarCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLStarCount.Name = "TXT_HLStarCount"
        Me.TXT_HLStarCount.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLStarCount.TabIndex = 2286
        Me.TXT_HLStarCount.Text = "STAR COUNT"
        Me.TXT_HLStarCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label248
        '
        Me.Label248.AutoEllipsis = True
        Me.Label248.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label248.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label248.ForeColor = System.Drawing.Color.Black
        Me.Label248.Location = New System.Drawing.Point(835, 505)
        Me.Label248.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(394, 1)
        Me.Label248.TabIndex = 2285
        Me.Label248.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLPlanetPressure
        '
        Me.Value_HLPlanetPressure.AutoEllipsis = True
        Me.Value_HLPlanetPressure.BackColor = System.Drawing.Color.Black
        Me.Value_HLPlanetPressure.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLPlanetPressure.ForeColor = System.Drawing.Color.White
        Me.Value_HLPlanetPressure.Location = New System.Drawing.Point(1032, 485)
        Me.Value_HLPlanetPressure.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLPlanetPressure.Name = "Value_HLPlanetPressure"
        Me.Value_HLPlanetPressure.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLPlanetPressure.TabIndex = 2284
        Me.Value_HLPlanetPressure.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLPlanetPressure
        '
        Me.TXT_HLPlanetPressure.AutoEllipsis = True
        Me.TXT_HLPlanetPressure.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLPlanetPressure.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLPlanetPressure.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLPlanetPressure.Location = New System.Drawing.Point(835, 485)
        Me.TXT_HLPlanetPressure.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLPlanetPressure.Name = "TXT_HLPlanetPressure"
        Me.TXT_HLPlanetPressure.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLPlanetPressure.TabIndex = 2283
        Me.TXT_HLPlanetPressure.Text = "PLANET PRESSURE"
        Me.TXT_HLPlanetPressure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label251
        '
        Me.Label251.AutoEllipsis = True
        Me.Label251.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label251.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label251.ForeColor = System.Drawing.Color.Black
        Me.Label251.Location = New System.Drawing.Point(835, 435)
        Me.Label251.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(394, 1)
        Me.Label251.TabIndex = 2282
        Me.Label251.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLPlanetGravity
        '
        Me.Value_HLPlanetGravity.AutoEllipsis = True
        Me.Value_HLPlanetGravity.BackColor = System.Drawing.Color.Black
        Me.Value_HLPlanetGravity.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLPlanetGravity.ForeColor = System.Drawing.Color.White
        Me.Value_HLPlanetGravity.Location = New System.Drawing.Point(1032, 415)
        Me.Value_HLPlanetGravity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLPlanetGravity.Name = "Value_HLPlanetGravity"
        Me.Value_HLPlanetGravity.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLPlanetGravity.TabIndex = 2281
        Me.Value_HLPlanetGravity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLPlanetGravity
        '
        Me.TXT_HLPlanetGravity.AutoEllipsis = True
        Me.TXT_HLPlanetGravity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLPlanetGravity.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLPlanetGravity.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLPlanetGravity.Location = New System.Drawing.Point(835, 415)
        Me.TXT_HLPlanetGravity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLPlanetGravity.Name = "TXT_HLPlanetGravity"
        Me.TXT_HLPlanetGravity.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLPlanetGravity.TabIndex = 2280
        Me.TXT_HLPlanetGravity.Text = "PLANET GRAVITY"
        Me.TXT_HLPlanetGravity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label230
        '
        Me.Label230.AutoEllipsis = True
        Me.Label230.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label230.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label230.ForeColor = System.Drawing.Color.Black
        Me.Label230.Location = New System.Drawing.Point(835, 110)
        Me.Label230.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(394, 1)
        Me.Label230.TabIndex = 2279
        Me.Label230.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLStarMass
        '
        Me.Value_HLStarMass.AutoEllipsis = True
        Me.Value_HLStarMass.BackColor = System.Drawing.Color.Black
        Me.Value_HLStarMass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLStarMass.ForeColor = System.Drawing.Color.White
        Me.Value_HLStarMass.Location = New System.Drawing.Point(1032, 90)
        Me.Value_HLStarMass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HLStarMass.Name = "Value_HLStarMass"
        Me.Value_HLStarMass.Size = New System.Drawing.Size(197, 20)
        Me.Value_HLStarMass.TabIndex = 2278
        Me.Value_HLStarMass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_HLStarMass
        '
        Me.TXT_HLStarMass.AutoEllipsis = True
        Me.TXT_HLStarMass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_HLStarMass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_HLStarMass.ForeColor = System.Drawing.Color.Black
        Me.TXT_HLStarMass.Location = New System.Drawing.Point(835, 90)
        Me.TXT_HLStarMass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_HLStarMass.Name = "TXT_HLStarMass"
        Me.TXT_HLStarMass.Size = New System.Drawing.Size(197, 20)
        Me.TXT_HLStarMass.TabIndex = 2277
        Me.TXT_HLStarMass.Text = "STAR MASS"
        Me.TXT_HLStarMass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label233
        '
        Me.Label233.AutoEllipsis = True
        Me.Label233.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label233.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label233.ForeColor = System.Drawing.Color.Black
        Me.Label233.Location = New System.Drawing.Point(835, 180)
        Me.Label233.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(394, 1)
        Me.Label233.TabIndex = 2276
        Me.Label233.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_HLStarMag
        '
        Me.Value_HLStarMag.AutoEllipsis = True
        Me.Value_HLStarMag.BackColor = System.Drawing.Color.Black
        Me.Value_HLStarMag.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HLStarMag.ForeColor = System.Drawing.Color.White
        Me.Value_HLStarMag.Location = New System.Drawing.Point(1032, 160)
        Me.Value_HLStarMag.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    End Sub

End Class
